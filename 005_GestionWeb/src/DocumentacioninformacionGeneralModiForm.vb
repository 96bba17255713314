' Edits one documentation record in a form derived from GalvaraFormModi. On load, the record whose
' key is Id is read through ProcSelect, and its title, web-publish flag, date and description fill
' the controls. On save, the user must confirm and the fields must pass validation. The control
' values then go into a row of the same DataTable, whose columns GestorEnlaces maps to
' stored-procedure parameters before Actualiza writes it. The row's key is then copied back to Id,
' OnFinGuardado is raised, and the form closes.
Imports Recursos
Public Class DocumentacioninformacionGeneralModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' Filled on load and later used as the DataSource for saving, so the row written comes from
    ''' the table read at load.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Never read from the record on load. Only the property sets it, and its value goes into the
    ''' row on save.
    ''' </summary>
    Dim iIdTipoDocumentacion As Integer

    Public Property IdTipoDocumentacion() As Integer
        Get
            IdTipoDocumentacion = iIdTipoDocumentacion
        End Get
        Set(ByVal value As Integer)
            iIdTipoDocumentacion = value
        End Set
    End Property
    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Comun.ControlUX.CargaIconos(Me)

            ' Today's date is the default. It stays when the query returns no rows, as for a new
            ' record.
            uxDateTimePickerFecha.Value = Date.Today

            myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreId, CStr(Id))

            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)

                    uxTextBoxTitulo.Text = .Item("Titulo")
                    ' The stored flag is converted to a string before it is matched against the
                    ' combo's values.
                    uxComboBoxIPublicar.SelectedValue = CStr(.Item("PublicarWeb"))
                    uxDateTimePickerFecha.Value = .Item("Fecha")
                    uxTextBoxDescripcion.Text = .Item("Descripcion")

                End With
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonGuardar.Click
        Dim gestorEnlace As New Comun.Datos.GestorEnlaces
        Dim myDataRow As DataRow
        Try

            'cursor en espera
            Me.Cursor = Cursors.WaitCursor

            ' Any answer other than Yes cancels, so the wait cursor is reset before leaving.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If Validacion() = False Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            myDataRow = Comun.Datos.CogeDataRowParaInsertUpdate(myDataTable)
            With myDataRow
                ' Only leading spaces are removed; trailing spaces are stored.
                .Item("Titulo") = uxTextBoxTitulo.Text.TrimStart
                .Item("PublicarWeb") = uxComboBoxIPublicar.SelectedValue
                .Item("Fecha") = uxDateTimePickerFecha.Value
                .Item("Descripcion") = uxTextBoxDescripcion.Text
                .Item("idTipodocumentacion") = iIdTipoDocumentacion
            End With


            With gestorEnlace

                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate

                .Add(NombreIdRegistro, NombreId, True) 'clave primaria, update
                .Add("Titulo", "@Titulo")
                .Add("PublicarWeb", "@PublicarWeb")
                .Add("Fecha", "@Fecha")
                .Add("Descripcion", "@Descripcion")
                .Add("IdTipoDocumentacion", "@IdTipoDocumentacion")
                .DataSource = myDataTable
                .Actualiza()
            End With

            ' The key is read back from the same row after Actualiza, so Id holds the saved
            ' record's key.
            Id = myDataRow.Item(NombreIdRegistro)

            OnFinGuardado()

            Me.Close()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Function Validacion() As Boolean
        Try
            ' Starts as True and each failed check sets it False without stopping. Every invalid
            ' field shows its error at once, and an empty message clears an error left from an
            ' earlier attempt.
            Validacion = True

            If String.IsNullOrEmpty(uxTextBoxTitulo.Text.Trim) Then
                uxErrorProvider.SetError(uxTextBoxTitulo, "Por favor, introduzca un título.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxTitulo, "")
            End If

            If uxComboBoxIPublicar.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxComboBoxIPublicar, "Por favor, indique si desea publicarlo en web.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxComboBoxIPublicar, "")
            End If

            ' Unlike the title, the description is not trimmed, so text made only of spaces
            ' passes.
            If String.IsNullOrEmpty(uxTextBoxDescripcion.Text) Then
                uxErrorProvider.SetError(uxTextBoxDescripcion, "Por favor, introduzca la descripción.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxDescripcion, "")
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function
End Class
