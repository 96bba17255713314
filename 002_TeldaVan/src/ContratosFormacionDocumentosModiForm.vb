' Shows and saves five document-received flags for one record as checkboxes. On load, the record
' is read by id into myDataTable and row 0 fills the checkboxes. Saving reuses that same table, so
' it depends on load having run first. After a confirmation, it writes each checkbox as 1 or 0
' into the row, maps the columns to stored-procedure parameters and runs the update. It then
' stores the saved id, calls OnFinGuardado and closes the form.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos


Public Class ContratosFormacionDocumentosModiForm
    Inherits GalvaraFormModi
    ''' <summary>
    ''' Filled by load and reused by save; only its first row is ever read or written.
    ''' </summary>
    Dim myDataTable As DataTable

#Region " GalvaraFormModi "

    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CargaIconos(Me)

            ' The brackets are needed because Select is a Visual Basic keyword; the id is passed
            ' as a string.
            myDataTable = [Select](ProcSelect, NombreId, CStr(Id))
            ' With no row returned, the checkboxes keep their designer state.
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    PonerValor(.Item("DocAutorizacionBancaria"), uxchkDocAutorizacionBancaria)
                    PonerValor(.Item("DocCertificadoTelrivel"), uxchkDocCertificadoTelrivel)
                    PonerValor(.Item("DocTituloESO"), uxchkDocTituloESO)
                    PonerValor(.Item("DocComunicacionAcuerdoFormacion"), uxchkDocComunicacionAcuerdoFormacion)
                    PonerValor(.Item("DocContratoOProrroga"), uxchkDocContratoOProrroga)
                End With
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " Mantenimiento de la tabla "

    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Dim myReg As DataRow
        Dim miEnlace As New GestorEnlaces()
        Try
            Cursor = Cursors.WaitCursor

            ' Any answer but Yes restores the cursor and leaves without saving.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Return
            End If

            ' When load found no row, a blank one with the record's id is added as if loaded, so the
            ' update still has a row to send; otherwise the loaded row is edited.
            If myDataTable.Rows.Count = 0 Then
                myReg = myDataTable.NewRow
                myReg.Item(NombreIdRegistro) = Id
                myDataTable.Rows.Add(myReg)
                ' AcceptChanges sets the added row to Unchanged, so the edits below leave it
                ' Modified rather than Added.
                myReg.AcceptChanges()
            Else
                myReg = myDataTable.Rows(0)
            End If

            With myReg
                ' Each flag is stored as a number: a checked box gives 1 and an unchecked one
                ' gives 0.
                .Item("DocAutorizacionBancaria") = IIf(uxchkDocAutorizacionBancaria.Checked, 1, 0)
                .Item("DocCertificadoTelrivel") = IIf(uxchkDocCertificadoTelrivel.Checked, 1, 0)
                .Item("DocTituloESO") = IIf(uxchkDocTituloESO.Checked, 1, 0)
                .Item("DocComunicacionAcuerdoFormacion") = IIf(uxchkDocComunicacionAcuerdoFormacion.Checked, 1, 0)
                .Item("DocContratoOProrroga") = IIf(uxchkDocContratoOProrroga.Checked, 1, 0)
            End With

            With miEnlace
                .ProcedimientoUpdate = ProcUpdate
                .Add(NombreIdRegistro, NombreId, True)
                .Add("DocAutorizacionBancaria", "@DocAutorizacionBancaria")
                .Add("DocCertificadoTelrivel", "@DocCertificadoTelrivel")
                .Add("DocTituloESO", "@DocTituloESO")
                .Add("DocComunicacionAcuerdoFormacion", "@DocComunicacionAcuerdoFormacion")
                .Add("DocContratoOProrroga", "@DocContratoOProrroga")
                ' A fixed extra parameter sent with every update, alongside the mapped columns.
                .ParametrosExtra.Add("@IdTipoOrigenUpdate", 81)
                .DataSource = myDataTable
                .Actualiza()
            End With

            ' The id is read back from the saved row before OnFinGuardado runs and the form
            ' closes.
            Id = CInt(myReg.Item(NombreIdRegistro))
            OnFinGuardado()
            Close()

            Cursor = Cursors.Default
        Catch ex As Exception
            ' On failure, Close is never reached, so the form stays open after the error is
            ' logged.
            Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
