' Edits a single INEM delegation record. On load, the form fills the province and delegation-type
' combos, then reads the row matching Id and copies its columns into the controls. On save, it
' asks for confirmation and validates the name, then writes the control values back into a row of
' the same table. It then binds those columns to stored-procedure parameters through a
' GestorEnlaces and calls Actualiza. myDataTable is the state the two handlers share, so saving
' relies on the load having filled it.
Imports Recursos.Comun.ControlUX
Imports RecursosCF.ComunCF
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun

Public Class DelegacionesInemModiForm
    Private myDataTable As DataTable

    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            CargaIconos(Me)

            ' Provincia
            RecursosCF.ComunCF.Datos.CargaProvincias(uxComboBoxProvincia)
            ' Only the province combo gets this extra entry, and it is added after the provinces
            ' are loaded; the delegation-type combo gets none.
            AñadeElementoSinAsignar(uxComboBoxProvincia)
            AddHandler uxComboBoxProvincia.KeyPress, AddressOf Eventos.ComboEscribe
            AddHandler uxComboBoxProvincia.LostFocus, AddressOf Eventos.ComboSeleccionaSiempre

            ' Tipo de delegación INEM
            RecursosCF.ComunCF.Datos.CargaTipos(uxComboBoxTipoDelegacionInem, RecursosCF.ComunCF.Datos.TipoDefinicion.TipoDelegacionInemCF)
            AddHandler uxComboBoxTipoDelegacionInem.KeyPress, AddressOf Eventos.ComboEscribe
            AddHandler uxComboBoxTipoDelegacionInem.LostFocus, AddressOf Eventos.ComboSeleccionaSiempre

            ' The table is kept in a field because the save handler writes the edited row into it
            ' and hands it to GestorEnlaces as its DataSource.
            myDataTable = Comun.Datos.Select(ProcSelect, NombreId, CStr(Id))

            ' When no row matches, the controls keep their defaults and the empty table is still
            ' what the save path works on.
            If myDataTable.Rows.Count > 0 Then
                Dim myDataRow As DataRow

                myDataRow = myDataTable.Rows(0)
                ' Nombre, the type and the province are assigned as read, while the remaining
                ' columns go through CogeTextoSinNulos.
                uxTextBoxNombre.Text = myDataRow("Nombre")
                uxComboBoxTipoDelegacionInem.SelectedValue = myDataRow("IdTipoDelegacionInem")
                uxComboBoxProvincia.SelectedValue = myDataRow("IdProvincia")
                uxTextBoxDireccion.Text = Comun.Datos.CogeTextoSinNulos(myDataRow("Direccion"))
                uxTextBoxPoblacion.Text = Comun.Datos.CogeTextoSinNulos(myDataRow("Poblacion"))
                uxTextBoxCodigoPostal.Text = Comun.Datos.CogeTextoSinNulos(myDataRow("CodigoPostal"))
                uxTextBoxTelefono.Text = Comun.Datos.CogeTextoSinNulos(myDataRow("Telefono"))
                uxTextBoxFax.Text = Comun.Datos.CogeTextoSinNulos(myDataRow("Fax"))
                myDataRow = Nothing
            End If

        Catch ex As Exception
            ' A load failure is logged and the form stays open with whatever controls were already
            ' filled.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonGuardar.Click
        Dim myDataRow As DataRow
        Dim myGestorEnlaces As New Comun.Datos.GestorEnlaces

        Try
            Cursor = Cursors.WaitCursor

            ' Confirmation comes before validation, so declining skips validation; each early exit
            ' resets the cursor itself because there is no Finally block.
            If MsgBox("¿Confirma que desea guardar los datos?", vbQuestion + vbYesNo, "Confirmación") <> vbYes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            If Not Validacion() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            myDataRow = Comun.Datos.CogeDataRowParaInsertUpdate(myDataTable)
            With myDataRow
                .Item("Nombre") = uxTextBoxNombre.Text
                .Item("IdTipoDelegacionInem") = uxComboBoxTipoDelegacionInem.SelectedValue
                .Item("IdProvincia") = uxComboBoxProvincia.SelectedValue
                .Item("Direccion") = uxTextBoxDireccion.Text
                .Item("Poblacion") = uxTextBoxPoblacion.Text
                .Item("CodigoPostal") = uxTextBoxCodigoPostal.Text
                .Item("Telefono") = uxTextBoxTelefono.Text
                .Item("Fax") = uxTextBoxFax.Text
            End With

            With myGestorEnlaces
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                ' Only this binding, from NombreIdRegistro to NombreId, passes True as the third
                ' argument; the field bindings that follow omit it.
                .Add(NombreIdRegistro, NombreId, True)
                .Add("Nombre", "@Nombre")
                .Add("IdTipoDelegacionInem", "@IdTipoDelegacionInem")
                .Add("IdProvincia", "@IdProvincia")
                .Add("Direccion", "@Direccion")
                .Add("Poblacion", "@Poblacion")
                .Add("CodigoPostal", "@CodigoPostal")
                .Add("Telefono", "@Telefono")
                .Add("Fax", "@Fax")
                ' @IdIdentidad is added as an extra parameter under the Insert assignment option.
                .AsignacionParametrosExtra = Comun.Datos.GestorEnlaces.TipoParametrosExtra.Insert
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                .DataSource = myDataTable
                .Actualiza()
            End With

            ' Id is refreshed from the row after Actualiza and before OnFinGuardado runs.
            Id = myDataRow.Item(NombreIdRegistro)

            OnFinGuardado()
            Close()
            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Function Validacion() As Boolean
        Try
            Validacion = True

            ' Only the name is checked, and text made only of spaces passes because IsNullOrEmpty
            ' does not trim.
            If String.IsNullOrEmpty(uxTextBoxNombre.Text) Then
                uxErrorProvider.SetError(uxTextBoxNombre, "Por favor, introduzca un nombre.")
                Validacion = False
                Exit Function
            Else
                ' Clears any error left on the name box by an earlier failed attempt.
                uxErrorProvider.SetError(uxTextBoxNombre, "")
            End If

        Catch ex As Exception
            ' An exception here is logged, and the function returns whatever Validacion last held.
            ControlErrores.Log(ex, Me)
        End Try
    End Function

End Class
