' An edit form for a segmentation by field, where the user picks a member type, then a field, and
' then collects the field's values in a grid. Choosing a field reads its lookup settings and
' configures uxfndPropietario, including the search form that the lookup button later creates.
' Values are picked one at a time with the add button or several at once from the search popup.
' Either way they go into myTableValores, which PostInicializacion loads and binds to the grid. On
' save, GuardarDatos adds extra parameters for the main record, and GuardarOtrosDatos sends the
' changes in myTableValores through the value procedures.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Data.SqlClient

Public Class SegmentacionPorCampoModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Variables"

    ''' <summary>
    ''' Chooses whether a grid line is a new row or the current grid row being edited;
    ''' ValidacionLinea and GuardarDatosLinea both branch on it.
    ''' </summary>
    Private Enum TipoAccionLinea
        Nuevo
        Modificar
    End Enum

    ''' <summary>
    ''' In-memory values of this segmentation, bound to uxgrdValores; changes made to it are what
    ''' GuardarOtrosDatos sends to the database.
    ''' </summary>
    Private myTableValores As DataTable

    ''' <summary>
    ''' A qualified type name of the form "Namespace.Form", taken from the selected field's
    ''' Formulario column; when it is empty, the lookup button opens nothing.
    ''' </summary>
    Private sFormulario_Campo As String

    Private sIdsValoresSeleccionados As String

#End Region


#Region "PostInicializacion"

    Public Overrides Sub PostInicializacion()
        Try
            ' Loads the values stored under the form's Id, so the table and grid exist before any
            ' line handler adds to them.
            Me.myTableValores = Datos.Select("up_SegmentacionPorCampoValores_Select", "@IdSegmentacionPorCampo", Id)
            CargaGrid(Me.myTableValores, Me.uxgrdValores)

            ' Once a saved record already has values, both combos are locked so those values
            ' cannot end up under a different member type or field.
            If Id > 0 AndAlso Me.myTableValores.Rows.Count > 0 Then
                Me.uxcmbTipoIntegrante.Enabled = False
                Me.uxcmbTipoCampo.Enabled = False
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    Private Sub uxcmbTipoIntegrante_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoIntegrante.SelectedValueChanged
        Try
            ' The parameters are cleared first so that only the current member type filters the
            ' field list, instead of piling up with each change.
            Me.uxcmbTipoCampo.ParametrosSelect.Parametros.Clear()
            Me.uxcmbTipoCampo.ParametrosSelect.Parametros.Add("@IdTipoPropietarioSegmentacion", Me.uxcmbTipoIntegrante.Valor)
            Me.uxcmbTipoCampo.CargaDatosAhora()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoIntegrante_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxcmbTipoCampo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoCampo.SelectedValueChanged
        Try
            ' The lookup is reset so that a value chosen for the previous field is not kept.
            Me.uxfndPropietario.TextoTextBox = ""
            Me.uxfndPropietario.Valor = 0

            ' The returned row says how to look up values for this field: caption, filter
            ' parameter, id and display columns, select procedure and search form.
            Dim row As DataRow = Datos.SelectRegistro("up_SegmentacionTiposPropietarioCampo_Select", "@IdTipoPropietarioCampo", Me.uxcmbTipoCampo.Valor)

            If row IsNot Nothing Then
                Me.uxfndPropietario.Texto = CType(row.Item("Nombre"), String)
                Me.uxfndPropietario.NombreParametroFiltrado = CType(Recursos.Comun.Datos.IsNullOrNothing(row.Item("ParametroBuscar"), ""), String)
                Me.uxfndPropietario.MiembroValor = CType(Recursos.Comun.Datos.IsNullOrNothing(row.Item("RegistroId"), ""), String)
                Me.uxfndPropietario.MiembroMostrar = CType(Recursos.Comun.Datos.IsNullOrNothing(row.Item("RegistroMostrar"), ""), String)
                Me.uxfndPropietario.ProcSelect = CType(Recursos.Comun.Datos.IsNullOrNothing(row.Item("ProcedimientoSelect"), ""), String)
                Me.sFormulario_Campo = CType(Datos.IsNullOrNothing(row.Item("Formulario"), ""), String)
            Else
                Me.uxfndPropietario.ProcSelect = String.Empty
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoCampo_SelectedValueChanged]")
        End Try
    End Sub

#End Region


#Region "ValidarDatos"

    ''' <summary>
    ''' All three checks run, even after one fails, so every wrong control shows its error icon
    ''' together, and controls that pass have their error cleared.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bDatosOK As Boolean = True

            'Si el nombre está vacio.
            If String.IsNullOrEmpty(Me.uxtxtDenominacion.Valor) Then
                'Esta validación se realiza así para que ErrorProvider muestre el icono y color en rojo.
                uxErrorProvider.SetError(uxtxtDenominacion, "Por favor, introduzca un nombre.")
                bDatosOK = False
            Else
                uxErrorProvider.SetError(uxtxtDenominacion, String.Empty)
            End If

            ' Comparing a nullable integer gives a nullable Boolean that is Nothing when nothing
            ' is selected; GetValueOrDefault turns that into False, so no selection, zero and
            ' negatives all fail.
            If Not (Me.uxcmbTipoIntegrante.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxcmbTipoIntegrante, "Por favor, seleccione el tipo de integrante.")
                bDatosOK = False
            Else
                uxErrorProvider.SetError(uxcmbTipoIntegrante, String.Empty)
            End If

            If Not (Me.uxcmbTipoCampo.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxcmbTipoCampo, "Por favor, seleccione el campo.")
                bDatosOK = False
            Else
                uxErrorProvider.SetError(uxcmbTipoCampo, String.Empty)
            End If

            Return bDatosOK

        Catch ex As Exception
            ' Returning False on an unexpected error stops the save, just as failed validation
            ' does.
            ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

#End Region

#Region "GuardarDatos"

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdTipoPropietario", uxcmbTipoCampo.Valor)
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' GestorEnlaces maps each table column to a procedure parameter and applies the
            ' table's changes using the insert, update and delete procedures set below.
            Dim myGestor As New Datos.GestorEnlaces(Me.myTableValores)
            myGestor.ProcedimientoInsert = "up_SegmentacionPorCampoValores_Insert"
            myGestor.ProcedimientoUpdate = "up_SegmentacionPorCampoValores_Update"
            myGestor.ProcedimientoDelete = "up_SegmentacionPorCampoValores_Delete"
            myGestor.Add("IdSegmentacionPorCampoValor", "@IdSegmentacionPorCampoValor", True)
            myGestor.Add("ValorId", "@ValorId")
            myGestor.Add("Valor", "@Valor")
            ' Every value row is tied to the parent through Me.Id, so this relies on Id already
            ' holding the parent's key when it runs.
            myGestor.ParametrosExtra.Add("@IdSegmentacionPorCampo", Me.Id)
            myGestor.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
            myGestor.Actualiza()
            myGestor = Nothing
        Catch ex As Exception
            ' Errors are logged and rethrown, so the caller is told that the values failed to save.
            ControlErrores.Log(ex, Me, False, "[GuardarOtrosDatos]")
            Throw
        End Try
    End Sub

#End Region

#Region "Propietario"

    Private Sub uxfndPropietario_ClickBoton(sender As System.Object, e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            If String.IsNullOrEmpty(Me.sFormulario_Campo) Then Exit Sub

            ' InStrRev gives the 1-based position of the last dot: for "Gestion.ClientesBusqueda"
            ' it is 8, so Mid gives "Gestion" and then the 16 characters from position 9,
            ' "ClientesBusqueda".
            Dim intComa As Integer = InStrRev(Me.sFormulario_Campo, ".")
            Dim sNamespace As String = Mid(Me.sFormulario_Campo, 1, intComa - 1)
            Dim sFormulario As String = Mid(Me.sFormulario_Campo, intComa + 1, Me.sFormulario_Campo.Length - intComa)

            ' The part before the last dot is passed as the assembly name and the whole string as
            ' the type name.
            Dim instance As System.Runtime.Remoting.ObjectHandle = Activator.CreateInstance(sNamespace, Me.sFormulario_Campo)

            ' The created form may derive from either search form base; TryCast leaves Nothing for
            ' the one it is not.
            Dim newForm20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(instance.Unwrap, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
            Dim newForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(instance.Unwrap, Recursos.Comun.ControlUX.GalvaraFormBusqueda)

            ' The newer search form is linked if there is one, otherwise the older one, and
            ' Nothing if neither cast worked.
            Me.uxfndPropietario.ControlEnlazado = If(newForm20 IsNot Nothing, newForm20, newForm)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_ClickBoton]")
        End Try
    End Sub

    Private Sub uxfndPropietario_AsignacionCompletada(sender As Object, e As Recursos.LabelBuscar.AsignacionCompletadaEventArgs) Handles uxfndPropietario.AsignacionCompletada
        Try
            Dim formPopup As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(Me.uxfndPropietario.ControlEnlazado, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)

            ' Only the newer popup exposes a table of selected rows, and it is handled here only
            ' when more than one row was picked; a single pick stays in the lookup's own value for
            ' the add button.
            If formPopup IsNot Nothing AndAlso _
               formPopup.RegistrosSeleccionadosDataTable IsNot Nothing AndAlso _
               formPopup.RegistrosSeleccionadosDataTable.Rows.Count > 1 Then

                Dim row As DataRow
                Dim newRow As DataRow

                For Each row In formPopup.RegistrosSeleccionadosDataTable.Rows
                    ' Rows whose ValorId is already in the table are skipped, so repeated
                    ' selections never add duplicates.
                    If Me.myTableValores.Select("ValorId=" & row(formPopup.NombreValorModoSeleccion).ToString()).Length = 0 Then
                        newRow = Me.myTableValores.NewRow()
                        newRow.Item(Me.uxColumnValorId.DataPropertyName) = row(formPopup.NombreValorModoSeleccion)
                        newRow.Item(Me.uxColumnValor.DataPropertyName) = row(formPopup.NombreMostrarModoSeleccion)

                        Me.myTableValores.Rows.Add(newRow)

                    End If
                Next

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_AsignacionCompletada]")
        End Try
    End Sub

#End Region

#Region "Grid de elementos"

    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            ' When validation fails, the cursor is put back to default and no line is saved.
            If Not ValidacionLinea(TipoAccionLinea.Nuevo) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLinea(TipoAccionLinea.Nuevo)
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            ' With no current grid row a message is shown; otherwise the row is deleted only after
            ' the user confirms.
            Dim currRow As DataRow = ControlUX.CogeRegistroActual(Me.uxgrdValores)
            If currRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else
                If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                    ControlUX.EliminarRegistro(Me.uxgrdValores)
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub

    Private Function ValidacionLinea(ByVal myTipoAccionLinea As TipoAccionLinea) As Boolean
        Try
            Dim myResultado As Boolean = True

            ' Uses the same nullable comparison as ValidarDatos, so an empty lookup and a zero
            ' value are both rejected.
            If Not (uxfndPropietario.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                'Esta validación se realiza así para que ErrorProvider muestre el icono y color en rojo.
                uxErrorProvider.SetError(uxfndPropietario, "Por favor, selecciona un valor.")
                myResultado = False
            Else
                uxErrorProvider.SetError(uxfndPropietario, String.Empty)
            End If

            If myResultado Then
                ' The duplicate check applies only to new lines; editing an existing row is
                ' allowed without it.
                If myTipoAccionLinea = TipoAccionLinea.Nuevo AndAlso Me.myTableValores.Select("ValorId=" & uxfndPropietario.Valor).Length > 0 Then
                    'Esta validación se realiza así para que ErrorProvider muestre el icono y color en rojo.
                    uxErrorProvider.SetError(uxfndPropietario, "Atención, el registro ya existe.")
                    myResultado = False
                ElseIf myTipoAccionLinea = TipoAccionLinea.Modificar Then
                    Dim row As DataRow = ControlUX.CogeRegistroActual(Me.uxgrdValores)
                    ' Editing needs a current grid row, and without one the line is rejected
                    ' without setting an error message.
                    If row Is Nothing Then myResultado = False
                End If
            End If

            Return myResultado
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ValidacionLinea]")
            Return False
        End Try
    End Function

    Private Sub GuardarDatosLinea(ByVal myTipoAccionLinea As TipoAccionLinea)
        Try
            Dim row As DataRow
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                ' A new row stays detached until it is added at the end, after its fields are set;
                ' when editing, the current grid row is changed in place and needs no add.
                row = Me.myTableValores.NewRow
            Else
                row = ControlUX.CogeRegistroActual(Me.uxgrdValores)
            End If

            ' The id comes from the lookup's value and the text from its text box, written into
            ' whichever columns the grid's two value columns are bound to.
            row.Item(Me.uxColumnValorId.DataPropertyName) = Me.uxfndPropietario.Valor
            row.Item(Me.uxColumnValor.DataPropertyName) = Me.uxfndPropietario.TextoTextBox

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                Me.myTableValores.Rows.Add(row)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try
    End Sub

#End Region

End Class
