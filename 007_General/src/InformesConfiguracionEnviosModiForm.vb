' Backs an editing form for one email-sending configuration of a print source: which recipients
' receive the email, the message template, grouping and scheduling options, and which file types
' are attached. PostInicializacion turns the visible columns of the supplied grid into draggable
' field tokens of the form "<#Name#>", loads the recipient and attachment grids, and copies the
' stored row into the controls. Tokens are dropped into the To, CC, BCC, subject and message
' boxes, and Controls_Leave highlights the fields already in use. On save, GuardarDatos maps the
' controls to parameters, and GuardarOtrosDatos deletes and re-inserts the recipient and
' attachment rows for the current Id.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Windows.Forms

Public Class InformesConfiguracionEnviosModiForm
    Inherits GalvaraFormModi20

#Region " Variables "
    ''' <summary>
    ''' Rows of the recipients grid; double-clicks edit them in place and GuardarOtrosDatos writes
    ''' every row back.
    ''' </summary>
    Private myDataTableConfiguracionEmails As DataTable
    ''' <summary>
    ''' Rows of the attachment file types grid; stays Nothing when IdTipoPropietario is not above
    ''' zero, so every use checks it first.
    ''' </summary>
    Private myDataTableIncluirAdjuntos As DataTable
    ''' <summary>
    ''' Declared WithEvents so that assigning the message box's inner RichTextBox in
    ''' PostInicializacion wires myRichTextBox_DragDrop.
    ''' </summary>
    Private WithEvents myRichTextBox As RichTextBox
    ''' <summary>
    ''' Grid whose visible columns supply the draggable fields; PostInicializacion walks its columns
    ''' without a null check.
    ''' </summary>
    Private myDataGridView As DataGridView
    Private iIdOrigenImpresion As Integer
    Private iIdTipoPropietario As Integer
#End Region

#Region " Propiedades "
    ''' <summary>
    ''' Must be assigned before PostInicializacion runs, because its Columns collection is read
    ''' there.
    ''' </summary>
    Public Property DataGridView() As DataGridView
        Get
            Return myDataGridView
        End Get
        Set(ByVal value As DataGridView)
            myDataGridView = value
        End Set
    End Property

    ''' <summary>
    ''' A value above zero fixes the print-source combo and locks it; the value is always passed to
    ''' the recipients query, even when it is zero.
    ''' </summary>
    Public Property IdOrigenImpresion() As Integer
        Get
            Return iIdOrigenImpresion
        End Get
        Set(ByVal value As Integer)
            iIdOrigenImpresion = value
        End Set
    End Property

    ''' <summary>
    ''' A value above zero enables assigning to a record type and loading the attachment types grid;
    ''' zero or less disables both.
    ''' </summary>
    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Returns an empty table; the grids this form uses are filled in PostInicializacion instead.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()

    End Sub
    Public Overrides Sub PostInicializacion()
        Dim myItem As ListViewItem
        Dim myGestor As New GestorParametros

        uxpckHora.DateTimePicker.Format = DateTimePickerFormat.Time
        myRichTextBox = uxtxtMensaje.RichTextBox

        ' Without an owner type there is nothing to assign to, so the checkbox is cleared and
        ' locked and the attachment grid is never loaded.
        If iIdTipoPropietario > 0 Then
            CargarArchivosTiposComboBox()

        Else
            'No hay Propietario no se puede Asignar a ningún RegistroTipo o al RegistroActual
            uxchkAsignarAlRegistro.Checked = False
            uxchkAsignarAlRegistro.Enabled = False
        End If

        Dim myColumn As DataGridViewColumn

        ' Each list item shows "Header - DataPropertyName" and keeps the column in Tag, so the
        ' drag and highlight handlers can build the "<#DataPropertyName#>" token from it.
        For Each myColumn In myDataGridView.Columns
            ' Si tiene cabecera la añadimos. (La primera columna es el checkbox y está vacía)
            'Si el campo es la Columna de Imprimir no se carga por que en la creación de esta columna se genera el error
            If myColumn.Visible AndAlso Not myColumn.HeaderText.Equals(String.Empty) AndAlso Not myColumn.Name.Equals("Imprimir") Then
                myItem = New ListViewItem()
                myItem.Text = myColumn.HeaderText & " - " & myColumn.DataPropertyName
                myItem.Tag = myColumn

                uxListViewCampos.Items.Add(myItem)
            End If
        Next

        ' Propiedad Asignada objeto Panel para sacar los destinatarios del email
        If iIdOrigenImpresion > 0 Then
            uxcmbOrigenImpresion.Valor = iIdOrigenImpresion
            uxcmbOrigenImpresion.Enabled = False
        End If

        myGestor.Add("@IdOrigenImpresion", iIdOrigenImpresion)
        If Id > 0 Then
            myGestor.Add("@IdConfiguracionEnvios", Id)
        End If
        ' When Id is zero only the print source is sent, so the grid shows the recipient options
        ' for a new configuration.
        Me.myDataTableConfiguracionEmails = [Select]("up_in_ConfiguracionEnvios_OrigenesImpresionConsultasEmail_Select_Grid", myGestor)
        CargaGrid(Me.myDataTableConfiguracionEmails, uxgrdDireccionesEmail)

        ' Cogemos los datos para este Origen de Impresión
        If Id > 0 Then
            ' Id above zero means an existing record; its values come from the first row of
            ' myDataTable, which this form reads but does not fill.
            Dim myRow As DataRow = myDataTable.Rows(0)
            ' Stored 0 means Outlook, matching GuardarDatos, which writes 0 when the Outlook
            ' option is checked and 1 otherwise.
            If CInt(myRow("EnviarConOutlook")) = 0 Then
                uxoptOutlook.Checked = True
            Else
                uxoptModuloAvisos.Checked = True
            End If

            PonerValor(myRow("EnviarAPartirDeDia"), uxpckDia)
            PonerValor(myRow("EnviarAPartirDeHora"), uxpckHora)

            uxtxtMensaje.Valor = CogeTextoSinNulos(myRow("Mensaje"))

            PonerValor(myRow("SolicitarConfirmacionLectura"), uxchkSolicitarConfirmacionLectura)
            PonerValor(myRow("AgruparInformes"), uxchkAgruparInformes)
            PonerValor(myRow("AgruparEmail"), uxchkAgruparEmail)
            PonerValor(myRow("AgruparEnBlanco"), uxchkAgruparEnBlanco)
            PonerValor(myRow("EnviarSinVisualizar"), uxchkEnviarSinVisualizar)

            ' A null type id leaves the checkbox unchecked; a value checks it, and its
            ' CheckedChanged handler then enables the combo before the value is set.
            If Not myRow.IsNull("IdArchivoTipoAsignarAlRegistro") Then
                uxchkAsignarAlRegistro.Checked = True
                PonerValor(myRow("IdArchivoTipoAsignarAlRegistro"), uxcmbAsignarAlRegistroTipo)
            End If

            PonerValor(myRow("IncluirAdjuntos"), uxchkIncluirAdjuntos)
            PonerValor(myRow("Predeterminado"), uxchkPredeterminado)
        End If


        If iIdTipoPropietario > 0 Then
            myGestor = New GestorParametros
            myGestor.Add("@IdTipoPropietario", iIdTipoPropietario)
            If Id > 0 Then
                myGestor.Add("@IdConfiguracionEnvios", Id)
            End If
            ' Loaded only when an owner type exists; the Asignado column of these rows decides
            ' which types are saved as attachments.
            Me.myDataTableIncluirAdjuntos = [Select]("up_in_ConfiguracionEnvios_TiposArchivos_Select_Grid", myGestor)
            CargaGrid(Me.myDataTableIncluirAdjuntos, uxgrdIncluirAdjuntos)
        End If

    End Sub

    ' Rellena el Combo de Asignar a Registro Tipo con el Archivo de Tipos Disponibles
    Private Sub CargarArchivosTiposComboBox()
        Dim myDataTable As DataTable

        Try
            ' Any failure here, including an error from the query, clears and disables the assign
            ' checkbox instead of reaching the caller.
            myDataTable = [Select]("up_ArchivosTipos_Select", "@IdTipoPropietario", iIdTipoPropietario)

            ' Trabaja con la propiedad Combo de LabelCombo
            uxcmbAsignarAlRegistroTipo.ComboBox.DisplayMember = "Nombre"
            uxcmbAsignarAlRegistroTipo.ComboBox.ValueMember = "IdArchivoTipo"
            uxcmbAsignarAlRegistroTipo.ComboBox.DataSource = myDataTable

        Catch
            'No Hay Tipos de Archivo Disponibles
            uxchkAsignarAlRegistro.Checked = False
            uxchkAsignarAlRegistro.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Handles Activated as well as Shown, so each time the form regains focus the panel colours
    ''' are set again, the date pickers are re-enabled to match the send option, and the field
    ''' highlighting is recalculated from the current text.
    ''' </summary>
    Private Sub InformesConfiguracionEnviosModiForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown, Me.Activated

        uxoptModuloAvisos_CheckedChanged(Me, EventArgs.Empty)
        uxpnl1.BackColor = Color.Pink
        uxpnl2.BackColor = Color.Lavender
        uxpnl3.BackColor = Color.Honeydew
        uxpnl4.BackColor = Color.AntiqueWhite
        uxpnl5.BackColor = Color.AliceBlue

        Controls_Leave(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Collects every error before returning, so the user sees all problems at once; any exception
    ''' is logged and counts as not valid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim myValidado As Boolean = True

            uxErrorProvider.Clear()

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                myValidado = False
            End If

            ' Grouping by email sends one message for several records, so tokens starting with
            ' "<#" in any of the five boxes are rejected; ItemDrag likewise refuses to start a
            ' drag while grouping is checked.
            If uxchkAgruparEmail.Checked Then
                If uxtxtPara.Valor.Contains("<#") OrElse uxtxtCC.Valor.Contains("<#") OrElse uxtxtCCO.Valor.Contains("<#") OrElse uxtxtAsunto.Valor.Contains("<#") OrElse uxtxtMensaje.Valor.Contains("<#") Then
                    uxErrorProvider.SetError(uxbtnGuardar, "No se pueden utilizar campos de la base de datos cuando se agrupa por email.")
                    myValidado = False
                End If
            End If

            Return myValidado
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each Add pairs a column with its stored procedure parameter; checkboxes are stored as 1 or
    ''' 0.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef Enlaces As GestorEnlaces)
        Enlaces.Add("EnviarConOutlook", "@EnviarConOutlook").Valor = IIf(uxoptOutlook.Checked, 0, 1)
        ' The start day and hour are kept only when sending through the notice module and the
        ' picker is ticked; otherwise DBNull is stored, so switching to Outlook clears a saved
        ' schedule.
        Enlaces.Add("EnviarAPartirDeDia", "@EnviarAPartirDeDia").Valor = IIf(uxoptModuloAvisos.Checked And uxpckDia.DateChecked, uxpckDia.Valor, DBNull.Value)
        Enlaces.Add("EnviarAPartirDeHora", "@EnviarAPartirDeHora").Valor = IIf(uxoptModuloAvisos.Checked And uxpckHora.DateChecked, uxpckHora.Valor, DBNull.Value)
        Enlaces.Add("Mensaje", "@Mensaje").Valor = uxtxtMensaje.Valor
        Enlaces.Add("SolicitarConfirmacionLectura", "@SolicitarConfirmacionLectura").Valor = IIf(uxchkSolicitarConfirmacionLectura.Checked, 1, 0)
        Enlaces.Add("AgruparInformes", "@AgruparInformes").Valor = IIf(uxchkAgruparInformes.Checked, 1, 0)
        Enlaces.Add("AgruparEmail", "@AgruparEmail").Valor = IIf(uxchkAgruparEmail.Checked, 1, 0)
        Enlaces.Add("AgruparEnBlanco", "@AgruparEnBlanco").Valor = IIf(uxchkAgruparEnBlanco.Checked, 1, 0)
        Enlaces.Add("EnviarSinVisualizar", "@EnviarSinVisualizar").Valor = IIf(uxchkEnviarSinVisualizar.Checked, 1, 0)
        ' An unchecked box stores DBNull, which PostInicializacion reads back as an unchecked box.
        Enlaces.Add("IdArchivoTipoAsignarAlRegistro", "@IdArchivoTipoAsignarAlRegistro").Valor = IIf(uxchkAsignarAlRegistro.Checked, uxcmbAsignarAlRegistroTipo.Valor, DBNull.Value)
        Enlaces.Add("IncluirAdjuntos", "@IncluirAdjuntos").Valor = IIf(uxchkIncluirAdjuntos.Checked, 1, 0)
        Enlaces.Add("Predeterminado", "@Predeterminado").Valor = IIf(uxchkPredeterminado.Checked, 1, 0)

        Enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    ''' <summary>
    ''' Replaces child rows wholesale: existing rows for Id are deleted first, then the current grid
    ''' rows are inserted, so a row removed from the grid disappears from the database.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Dim myGestor As GestorParametros
        Dim myRow As DataRow

        Execute("up_in_ConfiguracionEnvios_OrigenesImpresionConsultasEmail_Delete", "@IdConfiguracionEnvios", Id)
        ' Every recipient row is inserted, including those whose TipoDestinatarioEmail is 0
        ' ("No"), so the chosen type of each row is stored.
        For Each myRow In myDataTableConfiguracionEmails.Rows
            myGestor = New GestorParametros
            myGestor.Add("@IdConfiguracionEnviosOrigenImpresionConsultaEmail", 0, ParameterDirection.InputOutput)
            myGestor.Add("@IdConfiguracionEnvios", Id)
            myGestor.Add("@IdOrigenImpresionConsultaEmail", myRow("IdOrigenImpresionConsultaEmail"))
            myGestor.Add("@TipoDestinatarioEmail", myRow("TipoDestinatarioEmail"))
            myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            Execute("up_in_ConfiguracionEnvios_OrigenesImpresionConsultasEmail_Insert", myGestor)
        Next

        Execute("up_in_ConfiguracionEnvios_TiposArchivos_Delete", "@IdConfiguracionEnvios", Id)
        ' With attachments unchecked, or no attachment table loaded, the delete above leaves no
        ' attachment types for this configuration.
        If uxchkIncluirAdjuntos.Checked AndAlso myDataTableIncluirAdjuntos IsNot Nothing Then
            For Each myRow In myDataTableIncluirAdjuntos.Rows
                ' A null Asignado counts as 0, so only rows explicitly marked 1 are inserted.
                If CInt(IsNull(myRow("Asignado"), 0)) = 1 Then
                    myGestor = New GestorParametros
                    myGestor.Add("@IdConfiguracionEnviosTipoArchivo", 0, ParameterDirection.InputOutput)
                    myGestor.Add("@IdConfiguracionEnvios", Id)
                    myGestor.Add("@IdTipoArchivo", myRow("IdArchivoTipo"))
                    myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                    Execute("up_in_ConfiguracionEnvios_TiposArchivos_Insert", myGestor)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Also called from the Shown and Activated handler so the pickers start in the right state
    ''' after loading.
    ''' </summary>
    Private Sub uxoptModuloAvisos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptModuloAvisos.CheckedChanged
        uxpckDia.Enabled = uxoptModuloAvisos.Checked
        uxpckHora.Enabled = uxoptModuloAvisos.Checked

        If uxoptModuloAvisos.Checked Then
            uxpnlTipoEnvio.BackColor = Color.MistyRose
        Else
            uxpnlTipoEnvio.BackColor = Color.LightYellow
        End If
    End Sub

    ''' <summary>
    ''' Each double-click moves the row to the next recipient type in the cycle 0 "No", 1 "Para", 2
    ''' "CC", 3 "CCO", then back to 0; a null counts as 0, so it becomes 1 "Para"; any other value
    ''' is left unchanged; the header row (-1) is ignored.
    ''' </summary>
    Private Sub uxgrdDireccionesEmail_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdDireccionesEmail.CellDoubleClick
        If e.RowIndex <> -1 Then
            Dim myRow As DataRow = CType(CType(uxgrdDireccionesEmail.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, DataRow)
            Select Case CInt(IsNull(myRow("TipoDestinatarioEmail"), 0))
                Case 0
                    myRow("TipoDestinatarioEmail") = 1
                    myRow("TipoDestinatarioEmailTexto") = "Para"
                Case 1
                    myRow("TipoDestinatarioEmail") = 2
                    myRow("TipoDestinatarioEmailTexto") = "CC"
                Case 2
                    myRow("TipoDestinatarioEmail") = 3
                    myRow("TipoDestinatarioEmailTexto") = "CCO"
                Case 3
                    myRow("TipoDestinatarioEmail") = 0
                    myRow("TipoDestinatarioEmailTexto") = "No"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Unchecking grouping by email also clears the dependent checkbox, so AgruparEnBlanco can only
    ''' be saved as 1 while AgruparEmail is 1.
    ''' </summary>
    Private Sub uxchkAgruparPorEmail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkAgruparEmail.CheckedChanged
        If uxchkAgruparEmail.Checked Then
            uxchkAgruparEnBlanco.Enabled = True
        Else
            uxchkAgruparEnBlanco.Checked = False
            uxchkAgruparEnBlanco.Enabled = False
        End If
    End Sub

    Private Sub uxchkAsignarAlRegistro_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxchkAsignarAlRegistro.CheckedChanged
        uxcmbAsignarAlRegistroTipo.Enabled = uxchkAsignarAlRegistro.Checked
    End Sub

    ''' <summary>
    ''' Unchecking attachments resets every row to "No", so re-checking the box starts with nothing
    ''' selected.
    ''' </summary>
    Private Sub uxchkIncluirAdjuntos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkIncluirAdjuntos.CheckedChanged

        uxgrdIncluirAdjuntos.Enabled = uxchkIncluirAdjuntos.Checked

        If Not uxchkIncluirAdjuntos.Checked AndAlso myDataTableIncluirAdjuntos IsNot Nothing Then
            Dim myRow As DataRow
            For Each myRow In myDataTableIncluirAdjuntos.Rows
                myRow("Asignado") = 0
                myRow("AsignadoTexto") = "No"
            Next
        End If
    End Sub


    ''' <summary>
    ''' Toggles between 1 "Sí" and 0 "No"; a null counts as 0 and becomes 1, and other values are
    ''' left unchanged.
    ''' </summary>
    Private Sub uxgrdIncluirAdjuntos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdIncluirAdjuntos.CellDoubleClick
        If e.RowIndex <> -1 Then
            Dim myRow As DataRow = CType(CType(uxgrdIncluirAdjuntos.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, DataRow)
            Select Case CInt(IsNull(myRow("Asignado"), 0))
                Case 0
                    myRow("Asignado") = 1
                    myRow("AsignadoTexto") = "Sí"
                Case 1
                    myRow("Asignado") = 0
                    myRow("AsignadoTexto") = "No"
            End Select
        End If
    End Sub

    Private Sub uxListViewCampos_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles uxListViewCampos.ItemDrag
        Try
            If Not uxchkAgruparEmail.Checked Then
                ' Uses the first selected item; for a column whose DataPropertyName is Cliente the
                ' dragged text is "<#Cliente#>". An empty selection throws and is only logged.
                Dim mySend As String = "<#" & CType(uxListViewCampos.SelectedItems(0).Tag, DataGridViewColumn).DataPropertyName & "#>"

                Me.uxListViewCampos.DoDragDrop(mySend, DragDropEffects.Move)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ' Controla las palabras que se van seleccionado en el ListViewCampos de 
    ' manera que se rellena los Controles con dichas palabras
    Private Sub Controls_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxtxtPara.DragEnter, uxtxtCC.DragEnter, uxtxtCCO.DragEnter, uxtxtAsunto.DragEnter, uxtxtMensaje.DragEnter
        ' Any text payload is accepted, not only tokens from the field list.
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub myRichTextBox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles myRichTextBox.DragDrop
        Try
            'Poner el color del texto para los elemento colocados a color "rojo"
            If uxListViewCampos.SelectedItems.Count Then
                uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtPara_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxtxtPara.DragDrop
        Try
            If uxListViewCampos.SelectedItems.Count Then
                Dim myText As String = uxtxtPara.TextBox.Text

                uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon

                If myText = String.Empty Then
                    myText &= CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text))
                Else
                    myText &= ";" & CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text))
                End If

                uxtxtPara.TextBox.Text = myText

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtCC_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxtxtCC.DragDrop
        Try
            If uxListViewCampos.SelectedItems.Count Then
                Dim myText As String = uxtxtCC.TextBox.Text

                uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon

                If myText = String.Empty Then
                    myText &= CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text))
                Else
                    myText &= ";" & CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text))
                End If

                uxtxtCC.TextBox.Text = myText

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtCCO_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxtxtCCO.DragDrop
        Try
            If uxListViewCampos.SelectedItems.Count Then
                Dim myText As String = uxtxtCCO.TextBox.Text

                uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon

                If myText = String.Empty Then
                    myText &= CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text))
                Else
                    myText &= ";" & CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text))
                End If

                uxtxtCCO.TextBox.Text = myText

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtAsunto_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxtxtAsunto.DragDrop
        Try
            If uxListViewCampos.SelectedItems.Count Then
                Dim myText As String = uxtxtAsunto.TextBox.Text

                uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon

                ' The subject is free text, so the token is appended with no separator.
                myText &= CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text))
                uxtxtAsunto.TextBox.Text = myText
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtMensaje_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxtxtMensaje.DragDrop
        Try
            If uxListViewCampos.SelectedItems.Count Then
                Dim myText As String = myRichTextBox.Rtf

                uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon

                ' Drops the last six characters of the current RTF, then adds the dropped text and
                ' " \par }" to close the document again, so the token always goes at the end of
                ' the message and the drop position is ignored.
                myText = Mid(myText, 1, myText.Length - 6) & CStr(e.Data.GetData(System.Windows.Forms.DataFormats.Text)) & " \par }"
                myRichTextBox.Rtf = myText
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub Controls_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtPara.Leave, uxtxtCC.Leave, uxtxtCCO.Leave, uxtxtAsunto.Leave, uxtxtMensaje.Leave
        Try
            ' All five boxes are joined into one string, so a token used in any of them marks its
            ' field.
            Dim myText As String = uxtxtPara.Valor &
                                    uxtxtCC.Valor &
                                    uxtxtCCO.Valor &
                                    uxtxtAsunto.Valor &
                                    uxtxtMensaje.Valor

            Dim mySearch As String
            Dim myitem As ListViewItem

            For Each myitem In uxListViewCampos.Items
                mySearch = "<#" & CType(myitem.Tag, DataGridViewColumn).DataPropertyName & "#>"

                ' Matching items turn salmon, the same colour the drop handlers apply; the others
                ' return to the list's own colour, so deleting a token clears its highlight when
                ' the box loses focus.
                If myText.Contains(mySearch) Then
                    myitem.ForeColor = Color.Salmon
                Else
                    myitem.ForeColor = uxListViewCampos.ForeColor
                End If
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
