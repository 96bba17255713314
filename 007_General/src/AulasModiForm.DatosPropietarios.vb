' Edits one record in a form that also keeps several related tables: an owners grid, an equipment
' grid, a day grid and a single data row holding weekday flags and an address. PostInicializacion
' loads those tables and, from CIF_Propietario, IdTipoPropietario and IdPropietario, chooses how
' owners are picked and whether one is preset. Owners are picked through one of two controls. The
' type combo configures the finder, the finder button opens a search form found by reflection, and
' the add and delete buttons edit myTablePropietarios in memory. ValidarDatos checks the input,
' GuardarDatos adds the main record's parameters, and GuardarOtrosDatos then writes the child
' tables using Id.
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports System.Reflection

Partial Public Class AulasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20


    ''' <summary>
    ''' Fills the child grids, then sets up the owner controls and copies the weekday flags and
    ''' address from the first row of myDataTable. bInicializando is cleared only as the last step
    ''' of the Try block.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' Both tables are keyed by NombreId and Id. The same DataTable instances are later
            ' checked by ValidarDatos and written back by GuardarOtrosDatos, so they must not be
            ' replaced after this point.
            myTablePropietarios = Recursos.Comun.Datos.Select("up_au_Aulas_Propietarios_Select", NombreId, Id)
            Recursos.Comun.ControlUX.CargaGrid(myTablePropietarios, uxgrdPropietarios)

            myDataTableTipoMateriales = Recursos.Comun.Datos.Select("up_au_Aulas_TiposMateriales_Select", NombreId, Id)
            Recursos.Comun.ControlUX.CargaGrid(myDataTableTipoMateriales, uxgrdEquipamiento)

            CargaGridDias()

            ' With an owner document, owners come from the combo filtered by @Documento and the
            ' finder is hidden. Otherwise the combo is hidden and the finder is used. Later code
            ' reads whichever of the two is Visible, so this choice decides which control supplies
            ' the owner id and name.
            If Not (String.IsNullOrEmpty(CIF_Propietario)) Then
                Me.uxcmbTipoPropietario.Enabled = False
                Me.uxfndPropietario.Visible = False
                Me.uxcmbPropietario.ParametrosSelect.Parametros.Add("@Documento", CIF_Propietario)
                Me.uxcmbPropietario.CargaDatosAhora()
            Else
                Me.uxcmbPropietario.Visible = False
            End If


            ' Presets a fixed owner. The type row supplies the procedure name, the name of its id
            ' parameter and the display column, so the owner's name can be looked up generically.
            ' For example, a type row whose RegistroMostrar is "Nombre" shows objP("Nombre").
            If IdTipoPropietario > 0 And IdPropietario > 0 Then
                Dim dRow As DataRow = Recursos.Comun.Datos.SelectRegistro("up_au_AulasTiposPropietario_Select", "@IdTipoPropietario", IdTipoPropietario)
                Dim objP As DataRow = Recursos.Comun.Datos.SelectRegistro(dRow.Item("ProcedimientoSelect").ToString, dRow.Item("RegistroId").ToString, IdPropietario)
                Dim sPropietario As String = String.Empty
                Dim sTipoPropietario As String = String.Empty
                ' If no owner record is found, both names stay empty, but the ids are still shown
                ' and used below.
                If objP IsNot Nothing Then
                    sPropietario = objP.Item(dRow.Item("RegistroMostrar").ToString).ToString
                    sTipoPropietario = dRow.Item("Nombre").ToString
                End If
                Recursos.Comun.ControlUX.PonerValor(IdTipoPropietario, Me.uxcmbTipoPropietario)
                Me.uxcmbTipoPropietario.Enabled = False
                If Me.uxcmbPropietario.Visible Then
                    Recursos.Comun.ControlUX.PonerValor(IdPropietario, Me.uxcmbPropietario)
                    Me.uxcmbPropietario.Enabled = False
                Else
                    Recursos.Comun.ControlUX.PonerValor(IdPropietario, sPropietario, Me.uxfndPropietario)
                    Me.uxfndPropietario.Enabled = False
                End If
                ' The preset owner cannot be changed, so adding and removing owners is disabled.
                Me.uxbtnAñadirPropietario.Enabled = False
                Me.uxbtnEliminarPropietario.Enabled = False

                ' Only for a new record (Id 0) is the preset owner added as a grid row. This lets
                ' ValidarDatos's owner-count check pass, and GuardarOtrosDatos then inserts the
                ' row.
                If Me.Id = 0 Then
                    Dim oDataRow As DataRow = myTablePropietarios.NewRow
                    oDataRow.Item(Me.uxColumnPropietariosIdTipoPropietario.DataPropertyName) = Me.IdTipoPropietario
                    oDataRow.Item(Me.uxColumnPropietariosIdPropietario.DataPropertyName) = Me.IdPropietario
                    oDataRow.Item(Me.uxColumnPropietariosTipoPropietario.DataPropertyName) = sTipoPropietario
                    oDataRow.Item(Me.uxColumnPropietariosPropietario.DataPropertyName) = sPropietario
                    myTablePropietarios.Rows.Add(oDataRow)
                End If

            End If

            ' A weekday is checked only when its stored value is exactly 1. Null becomes 0
            ' (unchecked), and a value such as 2 also leaves it unchecked. This matches the 1 and
            ' 0 written in GuardarDatos.
            If Me.Id <> 0 Then
                Dim dDataRow As DataRow = Me.myDataTable.Rows(0)
                uxchkLunes.Checked = IIf(CInt(Datos.IsNullOrNothing(dDataRow.Item("Lunes"), 0)) = 1, True, False)
                uxchkMartes.Checked = IIf(CInt(Datos.IsNullOrNothing(dDataRow.Item("Martes"), 0)) = 1, True, False)
                uxchkMiercoles.Checked = IIf(CInt(Datos.IsNullOrNothing(dDataRow.Item("Miercoles"), 0)) = 1, True, False)
                uxchkJueves.Checked = IIf(CInt(Datos.IsNullOrNothing(dDataRow.Item("Jueves"), 0)) = 1, True, False)
                uxchkViernes.Checked = IIf(CInt(Datos.IsNullOrNothing(dDataRow.Item("Viernes"), 0)) = 1, True, False)
                uxchkSabado.Checked = IIf(CInt(Datos.IsNullOrNothing(dDataRow.Item("Sabado"), 0)) = 1, True, False)
                uxchkDomingo.Checked = IIf(CInt(Datos.IsNullOrNothing(dDataRow.Item("Domingo"), 0)) = 1, True, False)
                dDataRow = Nothing
            End If

            ' The address is loaded whenever a row exists, not only when Id is nonzero.
            If Me.myDataTable.Rows.Count > 0 Then
                Dim dDataRow As DataRow = Me.myDataTable.Rows(0)
                Recursos.Comun.ControlUX.PonerValor(dDataRow.Item("Direccion"), Me.uxPanelDireccion.TextBoxDireccion)
                Recursos.Comun.ControlUX.PonerValor(dDataRow.Item("Poblacion"), Me.uxPanelDireccion.TextBoxPoblacion)
                Recursos.Comun.ControlUX.PonerValor(dDataRow.Item("Cp"), Me.uxPanelDireccion.TextBoxCodigoPostal)
                Recursos.Comun.ControlUX.PonerValor(dDataRow.Item("IdPais"), Me.uxPanelDireccion.ComboBoxPais)
                Recursos.Comun.ControlUX.PonerValor(dDataRow.Item("IdProvincia"), Me.uxPanelDireccion.ComboBoxProvincia)
                dDataRow = Nothing
            End If

            Me.bInicializando = False
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs even after one fails, so all errors show together. A field that passes has
    ''' its earlier error message cleared.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim Resultado As Boolean = True

            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                Resultado = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If

            ' Empty text fails IsNumeric, so both surface and capacity are required.
            If Not IsNumeric(Me.uxtxtSuperficie.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtSuperficie, "Atención. La cantidad introducida es incorrecta.")
                Resultado = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtSuperficie, String.Empty)
            End If

            If Not IsNumeric(Me.uxtxtCapacidadAlumnos.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtCapacidadAlumnos, "Atención. La cantidad introducida es incorrecta.")
                Resultado = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtCapacidadAlumnos, String.Empty)
            End If


            ' DefaultView counts only current rows, so owners deleted in the grid do not count
            ' toward the required minimum of one.
            If Me.myTablePropietarios.DefaultView.Count = 0 Then
                MsgBox("Atención. Debe de seleccionar algún propietario para el aula.", MsgBoxStyle.Information, "Guardar datos")
                Resultado = False
            End If

            Return Resultado
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds the main record's extra values. Weekdays go as integer 1 or 0, read back at
    ''' PostInicializacion. The address fields are bound by column name to their parameters, with
    ''' text trimmed and the country and province taken from SelectedValue.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@Lunes", CInt(IIf(Me.uxchkLunes.Checked, 1, 0)))
        enlaces.ParametrosExtra.Add("@Martes", CInt(IIf(Me.uxchkMartes.Checked, 1, 0)))
        enlaces.ParametrosExtra.Add("@Miercoles", CInt(IIf(Me.uxchkMiercoles.Checked, 1, 0)))
        enlaces.ParametrosExtra.Add("@Jueves", CInt(IIf(Me.uxchkJueves.Checked, 1, 0)))
        enlaces.ParametrosExtra.Add("@Viernes", CInt(IIf(Me.uxchkViernes.Checked, 1, 0)))
        enlaces.ParametrosExtra.Add("@Sabado", CInt(IIf(Me.uxchkSabado.Checked, 1, 0)))
        enlaces.ParametrosExtra.Add("@Domingo", CInt(IIf(Me.uxchkDomingo.Checked, 1, 0)))
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

        enlaces.Add("Direccion", "@Direccion").Valor = Me.uxPanelDireccion.TextBoxDireccion.Text.Trim
        enlaces.Add("Poblacion", "@Poblacion").Valor = Me.uxPanelDireccion.TextBoxPoblacion.Text.Trim
        enlaces.Add("Cp", "@Cp").Valor = Me.uxPanelDireccion.TextBoxCodigoPostal.Text.Trim
        enlaces.Add("IdPais", "@IdPais").Valor = Me.uxPanelDireccion.ComboBoxPais.SelectedValue
        enlaces.Add("IdProvincia", "@IdProvincia").Valor = Me.uxPanelDireccion.ComboBoxProvincia.SelectedValue
    End Sub

    ''' <summary>
    ''' Writes the child tables in order: owners, then equipment, then days. Each GestorEnlaces is
    ''' given delete, update and insert procedures, and its key column is passed with True. An
    ''' exception is logged, and any later table is then not saved.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            Dim myEnlaces As Recursos.Comun.Datos.GestorEnlaces

            myEnlaces = New Recursos.Comun.Datos.GestorEnlaces(myTablePropietarios)
            myEnlaces.ProcedimientoDelete = "up_au_Aulas_Propietarios_Delete"
            myEnlaces.ProcedimientoUpdate = "up_au_Aulas_Propietarios_Update"
            myEnlaces.ProcedimientoInsert = "up_au_Aulas_Propietarios_Insert"
            myEnlaces.Add("IdAulaPropietario", "@IdAulaPropietario", True)
            myEnlaces.Add("IdTipoPropietario", "@IdTipoPropietario")
            myEnlaces.Add("IdPropietario", "@IdPropietario")
            ' Id is read at this point, so it must already hold the saved record's key when this
            ' method runs.
            myEnlaces.ParametrosExtra.Add("@IdAula", Id)
            myEnlaces.Actualiza()
            myEnlaces = Nothing

            myEnlaces = New Recursos.Comun.Datos.GestorEnlaces(myDataTableTipoMateriales)
            myEnlaces.ProcedimientoDelete = "up_au_Aulas_TiposMateriales_Delete"
            myEnlaces.ProcedimientoUpdate = "up_au_Aulas_TiposMateriales_Update"
            myEnlaces.ProcedimientoInsert = "up_au_Aulas_TiposMateriales_Insert"
            myEnlaces.Add("IdAulaTipoMaterial", "@IdAulaTipoMaterial", True)
            myEnlaces.Add("IdTipoMaterial", "@IdTipoMaterial")
            myEnlaces.Add("Descripcion", "@Descripcion")
            ' The equipment rows carry a free-text Descripcion alongside the material type.
            myEnlaces.ParametrosExtra.Add("@IdAula", Id)
            myEnlaces.Actualiza()
            myEnlaces = Nothing

            GuardarGridDias()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

    ''' <summary>
    ''' Each change of owner type clears the finder and reconfigures it from the type row: the
    ''' search parameter, the value and display members, and the select procedure. The form to open
    ''' from the finder button is stored in sFormulario.
    ''' </summary>
    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Try
            Me.uxfndPropietario.TextoTextBox = ""
            Me.uxfndPropietario.Valor = 0

            Dim myRow As DataRow = Recursos.Comun.Datos.SelectRegistro("up_au_AulasTiposPropietario_Select", "@IdTipoPropietario", Me.uxcmbTipoPropietario.Valor)
            If myRow IsNot Nothing Then
                Me.uxfndPropietario.NombreParametroFiltrado = myRow.Item("ParametroBuscar")
                Me.uxfndPropietario.MiembroValor = myRow.Item("RegistroId")
                Me.uxfndPropietario.MiembroMostrar = myRow.Item("RegistroMostrar")
                Me.uxfndPropietario.ProcSelect = myRow.Item("ProcedimientoSelect")
                sFormulario = myRow.Item("Formulario")
            Else
                Me.uxfndPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietario_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the search form named by sFormulario and copies the chosen record into the finder.
    ''' </summary>
    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try

            If CStr(Recursos.Comun.Datos.IsNullOrNothing(sFormulario, "")) = "" Then
                Exit Sub
            End If

            Dim oObjeto As Object = Nothing
            Dim oTipoObjeto As Type = Nothing
            ' The name is split at its last dot. For "A.B.C", InStrRev gives 4, so the assembly is
            ' Mid(s,1,3) = "A.B" and the type is Mid(s,5,1) = "C". A name with no dot is looked up
            ' in the entry assembly.
            Dim inComa As Integer = InStrRev(sFormulario, ".")
            Dim sEnsamblado, sObjeto As String
            Dim myAssembly As Reflection.Assembly

            If inComa > 0 Then
                sEnsamblado = Mid(sFormulario, 1, inComa - 1)
                sObjeto = Mid(sFormulario, inComa + 1, sFormulario.Length - inComa)
                myAssembly = Reflection.Assembly.Load(sEnsamblado)
            Else
                sObjeto = sFormulario
                myAssembly = Reflection.Assembly.GetEntryAssembly()
            End If

            ' Expected to fill oObjeto with an instance of sObjeto from myAssembly.
            Recursos.Comun.WindowsAPI.CogerObjetosParaInvocacion(myAssembly, oObjeto, oTipoObjeto, sObjeto, Nothing)

            ' Both casts are tried. The 20 variant takes precedence, and the plain search form is
            ' used otherwise.
            Dim frm20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(oObjeto, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
            Dim frm As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(oObjeto, Recursos.Comun.ControlUX.GalvaraFormBusqueda)

            ' ShowDialog is modal, so the selection is read only after the user closes the form,
            ' and the form is then disposed.
            If frm20 IsNot Nothing Then
                frm20.ModoSeleccion = True
                frm20.ShowDialog()
                Me.uxfndPropietario.TextoTextBox = frm20.NombreRegistroSeleccionado
                Me.uxfndPropietario.Valor = frm20.IdRegistroSeleccionado
                frm20.Dispose()
            Else
                frm.ModoSeleccion = True
                frm.ShowDialog()
                Me.uxfndPropietario.TextoTextBox = frm.NombreRegistroSeleccionado
                Me.uxfndPropietario.Valor = frm.IdRegistroSeleccionado
                frm.Dispose()
            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' The owner line is added only if validation passes. On failure the cursor is reset to the
    ''' default before leaving.
    ''' </summary>
    Private Sub uxbtnAñadirPropietario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadirPropietario.Click
        Try
            If Not Me.ValidacionLineaPropietario Then
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                GuardarDatosLineaPropietario(TipoAccionLinea.Nuevo)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirPropietario_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Removes the owner row currently selected in the grid, after a Yes/No confirmation, then
    ''' clears the finder text.
    ''' </summary>
    Private Sub uxbtnEliminarPropietario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarPropietario.Click
        Try
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(uxgrdPropietarios)
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                ControlUX.EliminarRegistro(uxgrdPropietarios)
                RestablecerDatosLineaPropietario()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminarPropietario_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Only the finder's text box is cleared. The type combo and owner combo keep their values.
    ''' </summary>
    Private Sub RestablecerDatosLineaPropietario()
        PonerValor("", Me.uxfndPropietario.TextBox)
    End Sub

    ''' <summary>
    ''' Nuevo builds a new row, fills it and appends it. Any other action edits the grid's current
    ''' row in place. The id and name come from whichever owner control is visible. The display
    ''' columns are filled so the grid shows names without reloading.
    ''' </summary>
    Private Sub GuardarDatosLineaPropietario(ByVal myTipoAccionLinea As TipoAccionLinea)
        Try
            Dim myRow As DataRow

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                myRow = myTablePropietarios.NewRow
            Else
                myRow = ControlUX.CogeRegistroActual(uxgrdPropietarios)
            End If

            If myRow IsNot Nothing Then
                myRow.Item("IdTipoPropietario") = Me.uxcmbTipoPropietario.Valor
                myRow.Item("IdPropietario") = IIf(Me.uxfndPropietario.Visible, Me.uxfndPropietario.Valor, Me.uxcmbPropietario.Valor)
                myRow.Item("TipoPropietario") = Me.uxcmbTipoPropietario.ComboBox.Text
                myRow.Item("Propietario") = IIf(Me.uxfndPropietario.Visible, Me.uxfndPropietario.TextoTextBox, Me.uxcmbPropietario.ComboBox.Text)
            End If

            ' The row is added only after its columns are filled, so it enters the table complete.
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then myTablePropietarios.Rows.Add(myRow)

            RestablecerDatosLineaPropietario()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatosLineaPropietario]")
        End Try
    End Sub

    ''' <summary>
    ''' Checks the owner line before it is added: a type is chosen, the visible owner control has a
    ''' value, and the pair is not already listed.
    ''' </summary>
    Private Function ValidacionLineaPropietario() As Boolean
        Try
            Dim Resultado As Boolean = True

            ' The comparison reads as (value > 0) = False, so a selected value of 0 or less is
            ' flagged.
            If Me.uxcmbTipoPropietario.ValorNullableOfInteger > 0 = False Then
                Me.uxErrorProvider.SetError(Me.uxcmbTipoPropietario, "Por favor, selecciona un tipo de propietario.")
                Resultado = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbTipoPropietario, String.Empty)
            End If

            If (Me.uxfndPropietario.Visible AndAlso Me.uxfndPropietario.ValorNullableOfInteger > 0 = False) Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, "Por favor, selecciona un propietario.")
                Resultado = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, String.Empty)
            End If

            If (Me.uxcmbPropietario.Visible AndAlso Me.uxcmbPropietario.ValorNullableOfInteger > 0 = False) Then
                Me.uxErrorProvider.SetError(Me.uxcmbPropietario, "Por favor, selecciona un propietario.")
                Resultado = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbPropietario, String.Empty)
            End If

            ' Builds a filter such as "IdTipoPropietario=2 AND IdPropietario=15" from the current
            ' selections. Any matching row makes this a duplicate, and the method returns at once
            ' with the message set on both owner controls.
            If Me.myTablePropietarios.Select("IdTipoPropietario=" & Me.uxcmbTipoPropietario.Valor.ToString & " AND IdPropietario=" & IIf(Me.uxfndPropietario.Visible, Me.uxfndPropietario.Valor, Me.uxcmbPropietario.Valor).ToString).Length > 0 Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, "Atención, ya existe el propietario en la tabla.")
                Me.uxErrorProvider.SetError(Me.uxcmbPropietario, "Atención, ya existe el propietario en la tabla.")
                Return False
            End If

            ' Owner errors are cleared only when every check passed, so a duplicate message from
            ' an earlier attempt does not linger.
            If Resultado Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, String.Empty)
                Me.uxErrorProvider.SetError(Me.uxcmbPropietario, String.Empty)
            End If

            Return Resultado
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ValidacionLineaPropietario]")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the name and id selected in myFormulario into the finder, the same way the finder
    ''' button does after its dialog closes.
    ''' </summary>
    Private Sub myFormulario_AsignacionCompletada()
        Me.uxfndPropietario.TextoTextBox = myFormulario.NombreRegistroSeleccionado
        Me.uxfndPropietario.Valor = myFormulario.IdRegistroSeleccionado
    End Sub

    ''' <summary>
    ''' The same copy as above, for a selection made in myFormulario20.
    ''' </summary>
    Private Sub myFormulario20_AsignacionCompletada()
        Me.uxfndPropietario.TextoTextBox = myFormulario20.NombreRegistroSeleccionado
        Me.uxfndPropietario.Valor = myFormulario20.IdRegistroSeleccionado
    End Sub

End Class
