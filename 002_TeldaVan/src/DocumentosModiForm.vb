' Edits one document record: it loads the record selected by the form's Id, lets the user change
' its fields and document types, and saves it back. On load, the directory combo and type list are
' filled first so the stored values can be selected in them. The record's row is kept in
' myDataTable. Saving writes the edited fields into that same row, so the load must have run
' before a save. Saving then hands the table to a GestorEnlaces, which maps columns to procedure
' parameters and picks insert or update. Finally it reads back the Id, raises the completion event
' and closes.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Public Class DocumentosModiForm

    ''' <summary>
    ''' Row read on load and reused by the save; if no record matched, it stays empty.
    ''' </summary>
    Private myDataTable As DataTable

#Region "Eventos de los controles"

    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            CargaIconos(Me)

            RecursosCF.ComunCF.Datos.CargaDirectorios(uxComboBoxDirectorio)

            ' Typing in the directory combo and leaving it are both routed to shared handlers.
            AddHandler uxComboBoxDirectorio.KeyPress, AddressOf Eventos.ComboEscribe
            AddHandler uxComboBoxDirectorio.LostFocus, AddressOf Eventos.ComboSeleccionaSiempre

            RecursosCF.ComunCF.Datos.CargaTipos(uxListBoxTipoDocumento, RecursosCF.ComunCF.Datos.TipoDefinicion.Documentos)

            myDataTable = [Select](ProcSelect, NombreId, CStr(Id))

            ' With no matching row the text fields stay blank, which is the case for a new record.
            If myDataTable.Rows.Count > 0 Then

                Dim myRow As DataRow = myDataTable.Rows(0)

                PonerValor(myRow.Item("Nombre"), uxTextBoxNombre)
                PonerValor(myRow.Item("Descripcion"), uxTextBoxDescripcion)
                PonerValor(myRow.Item("NombreArchivo"), uxTextBoxNombreArchivo)
                PonerValor(myRow.Item("ExtensionArchivo"), uxTextBoxExtensionArchivo)
                PonerValor(myRow.Item("IdDirectorio"), uxComboBoxDirectorio)

                myRow = Nothing

            End If

            ' Ponemos los datos del listBox
            Dim datosTipo As DataTable = [Select]("up_cf_Documentos_Tipos_Select", "@IdDocumento", Id)
            ' The type ids come from a separate procedure and are joined with commas, because the
            ' list box selects its entries from that comma-separated string.
            Dim tipos As String = CreaListaValores(datosTipo, "IdTipoDocumento", ","c)
            PonerValor(tipos, uxListBoxTipoDocumento, ",")

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonGuardar.Click

        Dim gestor As New GestorEnlaces

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The wait cursor is already showing, so each early exit restores it by hand.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If Not Validacion() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Dim myRow As DataRow = CogeDataRowParaInsertUpdate(myDataTable)

            With myRow
                .Item("Nombre") = uxTextBoxNombre.Text.TrimStart
                .Item("Descripcion") = uxTextBoxDescripcion.Text.TrimStart
                .Item("NombreArchivo") = uxTextBoxNombreArchivo.Text.TrimStart
                .Item("ExtensionArchivo") = uxTextBoxExtensionArchivo.Text.TrimStart
                ' The directory is saved as the combo's selected value, not its text.
                .Item("IdDirectorio") = uxComboBoxDirectorio.SelectedValue
            End With

            With gestor
                ' propiedades
                .ProcedimientoInsert = Me.ProcInsert
                .ProcedimientoUpdate = Me.ProcUpdate
                ' enlace clave primaria
                .Add(Me.NombreIdRegistro, Me.NombreId, True)
                ' resto campos
                .Add("Nombre", "@Nombre")
                .Add("Descripcion", "@Descripcion")
                .Add("NombreArchivo", "@NombreArchivo")
                .Add("ExtensionArchivo", "@ExtensionArchivo")
                .Add("IdDirectorio", "@IdDirectorio")
                ' parámetros adicionales
                .AsignacionParametrosExtra = GestorEnlaces.TipoParametrosExtra.Insert Or GestorEnlaces.TipoParametrosExtra.Update
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                .ParametrosExtra.Add("@IdsTipoDocumento", ControlUX.CreaListaEnteros(uxListBoxTipoDocumento, ",", False, False))

                .DataSource = myDataTable
                .Actualiza()
            End With

            ' Recupera el Id asignado
            Id = myRow.Item(Me.NombreIdRegistro)

            ' Informamos de la finalización del guardado
            OnFinGuardado()

            Me.Close()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the data is valid, despite the variable's name; only the name is checked,
    ''' and a name of just spaces fails.
    ''' </summary>
    Private Function Validacion() As Boolean

        Dim error_ As Boolean

        Try

            error_ = True

            If String.IsNullOrEmpty(uxTextBoxNombre.Text.Trim()) Then
                uxErrorProvider.SetError(uxTextBoxNombre, "Por favor, introduzca un nombre.")
                error_ = False
                ' Exit Try stops at the first failed check and leaves its error shown.
                Exit Try
            Else
                uxErrorProvider.SetError(uxTextBoxNombre, "")
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

        Return error_

    End Function

#End Region

End Class
