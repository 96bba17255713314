' Handles the shipment-type, shipping-address and material sections of a shipping-order edit form,
' using the form-level tables myDataTableTiposEnvio, myDataTableOrdenEnvioManuales and
' myDataTableContrato. Choosing a contract loads its row into myDataTableContrato and re-runs the
' address handler. That handler either opens the address fields for typing or fills and locks them
' from the contract row. Adding a shipment type appends a type row and then pulls that type's
' semester materials for the chosen contract into the materials table, skipping any already
' listed. Materials are edited through one finder and quantity pair: a grid click loads a row into
' them, and add, modify and delete act on the table and then clear them.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports TeldaVan

Partial Public Class OrdenEnvioMaterialesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Declaraciones"

#End Region ' Declaraciones

#Region "Propiedades"


#End Region ' Propiedades

#Region "Eventos"


    Private Sub uxbtnAñadirTipoEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirTipoEnvio.Click
        Try
            ' An empty or null selection becomes 0 and ends the handler quietly, with no message
            ' and no row added.
            If CInt(IsNullOrNothing(uxcmbTipoEnvio.Valor, 0)) = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The same shipment type may appear only once in the order.
            If CompruebaValorRegistro(myDataTableTiposEnvio, "IdTipoEnvio", uxcmbTipoEnvio.Valor) IsNot Nothing Then
                MsgBox("El tipo de envío ya se encuentra en la lista.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            Dim myRow As DataRow

            ' NewRow gives a row with the table's schema but not yet in it; only the two columns
            ' below are filled.
            myRow = myDataTableTiposEnvio.NewRow

            myRow("IdTipoEnvio") = uxcmbTipoEnvio.Valor
            myRow("TipoEnvio") = uxcmbTipoEnvio.ComboBox.Text

            ' The type row is added before its materials are loaded; a type already in the grid is
            ' not added again.
            myDataTableTiposEnvio.Rows.Add(myRow)

            ' Rellenamos los materiales del semestre en ese tipo de envío.
            AñadirMaterialesTipoEnvio(IsNullOrNothing(uxcmbTipoEnvio.Valor, 0))

            ' Clearing the combo after a successful add lets the next type be chosen from scratch;
            ' on a duplicate the method exits before this, keeping the selection.
            PonerValor(DBNull.Value, uxcmbTipoEnvio)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadirTipoEnvio_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Only the type row is removed; materials already added for that type stay in the materials
    ''' table until removed by hand or rebuilt with the automatic button.
    ''' </summary>
    Private Sub uxbtnEliminarTipoEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarTipoEnvio.Click
        Try
            Dim myRowActual As DataRow
            myRowActual = CogeRegistroActual(uxgrdTiposEnvio)
            If myRowActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            EliminarRegistro(uxgrdTiposEnvio)
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminarTipoEnvio_Click]")
        End Try
    End Sub

    Private Sub uxfndContratoFormacion_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndContratoFormacion.ClickBoton
        Dim frmContratos As New ContratosFormacionForm
        ' The flag is set on the contract search form before it is linked to the finder, so the
        ' search opens with it already applied.
        frmContratos.SinOrdenEnvio = True
        uxfndContratoFormacion.ControlEnlazado = frmContratos
    End Sub

    Private Sub uxfndContratoFormacion_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndContratoFormacion.IdSeleccionadoCambiado

        ' A cleared finder queries with contract id 0; the resulting table then feeds both the
        ' address fill and the material queries.
        myDataTableContrato = [Select]("up_cf_ContratosFormacion_Select", "@IdContratoFormacion", CInt(IsNullOrNothing(uxfndContratoFormacion.Valor, 0)))
        ' Calling the address handler directly with Nothing arguments refreshes the address fields
        ' from the newly loaded contract without a real combo change.
        uxcmbTipoDireccionEnvio_SelectedValueChanged(Nothing, Nothing)

    End Sub

    Private Sub uxcmbTipoDireccionEnvio_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoDireccionEnvio.SelectedValueChanged
        Try
            ' While the form is loading, address fields are left as loaded instead of being
            ' cleared or overwritten.
            If bCargandoFormulario Then Exit Sub

            ' Type 0 (or none) means a free-typed address: the group is enabled, every field is
            ' blanked and AutoGuardar is turned on so typed values are kept.
            If CInt(IsNullOrNothing(uxcmbTipoDireccionEnvio.Valor, 0)) = 0 Then
                uxgbxDireccionEnvio.Enabled = True
                PonerValor(String.Empty, uxtxtNombreEnvio)
                PonerValor(String.Empty, uxtxtDireccion)
                PonerValor(String.Empty, uxtxtPoblacion)
                PonerValor(String.Empty, uxtxtCodigoPoblacion)
                PonerValor(String.Empty, uxtxtCodigoPostal)
                PonerValor(DBNull.Value, uxcmbProvincia)
                PonerValor(DBNull.Value, uxcmbPais)
                PonerValor(String.Empty, uxtxtCodigoPais)
                PonerValor(String.Empty, uxtxtTelefono)

                uxtxtNombreEnvio.AutoGuardar = True
                uxtxtDireccion.AutoGuardar = True
                uxtxtPoblacion.AutoGuardar = True
                uxtxtCodigoPoblacion.AutoGuardar = True
                uxtxtCodigoPostal.AutoGuardar = True
                uxcmbProvincia.AutoGuardar = True
                uxtxtCodigoPais.AutoGuardar = True
                uxtxtTelefono.AutoGuardar = True
            Else
                ' For any non-zero type the fields are read-only copies of contract data, so
                ' AutoGuardar is switched off and the group disabled before filling.
                uxtxtNombreEnvio.AutoGuardar = False
                uxtxtDireccion.AutoGuardar = False
                uxtxtPoblacion.AutoGuardar = False
                uxtxtCodigoPoblacion.AutoGuardar = False
                uxtxtCodigoPostal.AutoGuardar = False
                uxcmbProvincia.AutoGuardar = False
                uxtxtCodigoPais.AutoGuardar = False
                uxtxtTelefono.AutoGuardar = False

                uxgbxDireccionEnvio.Enabled = False
                ' With no contract row loaded, the fields keep whatever values they already had
                ' while still being locked.
                If Not myDataTableContrato Is Nothing AndAlso myDataTableContrato.Rows.Count > 0 Then
                    With myDataTableContrato.Rows(0)
                        ' Only 140 (columns suffixed Alumno) and 141 (columns suffixed
                        ' EntidadCliente) fill anything; any other non-zero value leaves the
                        ' locked fields unchanged.
                        Select Case CInt(uxcmbTipoDireccionEnvio.Valor)
                            Case 140
                                PonerValor(IsNullOrNothing(.Item("ApellidosNombreAlumno"), String.Empty), uxtxtNombreEnvio)
                                PonerValor(IsNullOrNothing(.Item("DireccionAlumno"), String.Empty), uxtxtDireccion)
                                PonerValor(IsNullOrNothing(.Item("PoblacionAlumno"), String.Empty), uxtxtPoblacion)
                                PonerValor(IsNullOrNothing(.Item("CodPoblacionAlumno"), String.Empty), uxtxtCodigoPoblacion)
                                PonerValor(IsNullOrNothing(.Item("CPAlumno"), String.Empty), uxtxtCodigoPostal)
                                PonerValor(.Item("IdProvinciaAlumno"), uxcmbProvincia)
                                ' The country combo is matched by its displayed text, while the
                                ' province combo is set by id.
                                PonerValor(.Item("PaisAlumno"), uxcmbPais, ModoSeleccionLista.PorTexto)
                                PonerValor(IsNullOrNothing(.Item("CodigoPaisAlumno"), String.Empty), uxtxtCodigoPais)
                                ' Both the mobile and landline columns are handed to
                                ' IsNullOrNothingOrEmpty, which picks the value placed in the
                                ' single telephone box.
                                PonerValor(IsNullOrNothingOrEmpty(.Item("TelefonoMovilAlumno"), .Item("TelefonoFijoAlumno")), uxtxtTelefono)
                            Case 141
                                PonerValor(IsNullOrNothing(.Item("RazonSocialEntidadCliente"), String.Empty), uxtxtNombreEnvio)
                                PonerValor(IsNullOrNothing(.Item("DireccionEntidadCliente"), String.Empty), uxtxtDireccion)
                                PonerValor(IsNullOrNothing(.Item("PoblacionEntidadCliente"), String.Empty), uxtxtPoblacion)
                                PonerValor(IsNullOrNothing(.Item("CodPoblacionEntidadCliente"), String.Empty), uxtxtCodigoPoblacion)
                                PonerValor(IsNullOrNothing(.Item("CPEntidadCliente"), String.Empty), uxtxtCodigoPostal)
                                PonerValor(.Item("IdProvinciaEntidadCliente"), uxcmbProvincia)
                                PonerValor(.Item("PaisEntidadCliente"), uxcmbPais, ModoSeleccionLista.PorTexto)
                                PonerValor(IsNullOrNothing(.Item("CodigoPaisEntidadCliente"), String.Empty), uxtxtCodigoPais)
                                PonerValor(IsNullOrNothingOrEmpty(.Item("TelefonoMovilEntidadCliente"), .Item("TelefonoFijoEntidadCliente")), uxtxtTelefono)
                        End Select
                    End With
                End If

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAñadirManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirManual.Click
        ' A finder value of 0 means nothing was picked; focus is returned to the finder so the
        ' user can choose one.
        If uxfndManual.Valor = 0 Then
            MsgBox("Seleccione un material.", MsgBoxStyle.Exclamation, "Atención")
            uxfndManual.Focus()
            Exit Sub
        End If

        ' Materials are unique by IdManual, so adding one already listed is refused instead of
        ' summing quantities.
        If CompruebaValorRegistro(myDataTableOrdenEnvioManuales, "IdManual", uxfndManual.Valor) IsNot Nothing Then
            MsgBox("El material se ya se encuentra en la lista.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If

        Dim myRow As DataRow

        myRow = myDataTableOrdenEnvioManuales.NewRow

        myRow.Item("IdManual") = uxfndManual.Valor
        myRow.Item("Manual") = uxfndManual.TextoTextBox
        ' Quantity is taken as shown in the numeric box, which BorrarControlesManuales resets to 0
        ' after each action.
        myRow.Item("Cantidad") = uxnudCantidad.Valor

        myDataTableOrdenEnvioManuales.Rows.Add(myRow)

        BorrarControlesManuales()
    End Sub

    Private Sub uxbtnModificarManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarManual.Click
        If uxfndManual.Valor = 0 Then
            MsgBox("Seleccione un material.", MsgBoxStyle.Exclamation, "Atención")
            uxfndManual.Focus()
            Exit Sub
        End If

        Dim myRowActual As DataRow
        ' The row to change is the grid's current row, normally loaded into the editors by
        ' uxgrdManuales_Click.
        myRowActual = CogeRegistroActual(uxgrdManuales)
        If myRowActual Is Nothing Then
            MsgBox("Seleccione un módulo.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        ' Comprobamos que el módulo que se quiere añadir no está en la lista.
        Dim myRowAux As DataRow
        myRowAux = CompruebaValorRegistro(myDataTableOrdenEnvioManuales, "IdManual", uxfndManual.Valor)
        ' A match on the same row is allowed, so the quantity of the current material can be
        ' changed. Example: row IdManual 12, qty 1, resaved as 12 with qty 3 passes. Switching it
        ' to 15 when 15 is already another row is refused.
        If Not myRowAux Is Nothing AndAlso myRowAux IsNot myRowActual Then
            MsgBox("El material se ya se encuentra en la lista.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If

        myRowActual.Item("IdManual") = uxfndManual.Valor
        myRowActual.Item("Manual") = uxfndManual.TextoTextBox
        myRowActual.Item("Cantidad") = uxnudCantidad.Valor

        BorrarControlesManuales()
    End Sub

    Private Sub uxbtnEliminarManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarManual.Click
        Dim myRowActual As DataRow
        myRowActual = CogeRegistroActual(uxgrdManuales)
        If myRowActual Is Nothing Then
            MsgBox("Seleccione un módulo.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        ' After deletion the editors are cleared so they no longer show the removed row.
        EliminarRegistro(uxgrdManuales)

        BorrarControlesManuales()
    End Sub

    Private Sub uxgrdManuales_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxgrdManuales.Click
        Dim myRow As DataRow = CogeRegistroActual(uxgrdManuales)
        If myRow Is Nothing Then Exit Sub

        ' Loading the finder with both id and text lets a later Modify write back the same
        ' IdManual and Manual values.
        PonerValor(myRow.Item("IdManual"), myRow.Item("Manual"), uxfndManual)
        PonerValor(myRow.Item("Cantidad"), uxnudCantidad)
    End Sub

    Private Sub uxfndManual_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndManual.ClickBoton
        uxfndManual.ControlEnlazado = New MaterialesTelrivelForm()
    End Sub

    Private Sub uxbtnAñadirAutomaticamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirAutomaticamente.Click
        Try
            ' Every existing material row is selected and deleted first, so manual edits and
            ' quantities are discarded and the list is rebuilt from scratch.
            uxgrdManuales.SelectAll()
            EliminaListaRegistrosSeleccionados(uxgrdManuales)

            ' The ids in the types grid are joined with commas, e.g. types 3 and 7 give "3,7", and
            ' sent as one list instead of one query per type.
            Dim sListaIds As String = CreaListaEnterosVisibles(uxgrdTiposEnvio, uxColumnIdTipoEnvio.DataPropertyName, ",")

            AñadirMaterialesTipoEnvio(0, sListaIds)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region ' Eventos

#Region "Funciones y Procedimientos"

    Private Sub AñadirMaterialesTipoEnvio(ByVal IdTipoEnvio As Integer, Optional ByVal CadenaIdsTipoEnvio As String = "")
        Try
            Dim myDataTableMateriales As DataTable
            If CadenaIdsTipoEnvio = String.Empty Then
                myDataTableMateriales = [Select]("up_cf_MaterialesSemestre_Select", _
                                                 "@IdContratoFormacion", uxfndContratoFormacion.Valor, _
                                                 "@IdTipoEnvio", IdTipoEnvio)
            Else
                myDataTableMateriales = [Select]("up_cf_MaterialesSemestre_Select", _
                                                 "@IdContratoFormacion", uxfndContratoFormacion.Valor, _
                                                 "@sIdsTipoEnvio", CadenaIdsTipoEnvio)
            End If

            ' A null or empty result adds nothing and leaves the existing materials untouched.
            If Not myDataTableMateriales Is Nothing AndAlso myDataTableMateriales.Rows.Count > 0 Then
                Dim myRowMaterial As DataRow
                For Each myRowMaterial In myDataTableMateriales.Rows
                    ' The default view is filtered on the material's id, e.g. " IdManual = 25", to
                    ' test whether that material is already listed.
                    myDataTableOrdenEnvioManuales.DefaultView.RowFilter = " IdManual = " & CStr(myRowMaterial.Item("IdManual"))
                    ' ToTable copies the filtered rows, so a count above 0 means the material
                    ' exists. Existing rows keep their quantity and are not incremented.
                    If myDataTableOrdenEnvioManuales.DefaultView.ToTable().Rows.Count > 0 Then
                        ' The filter is cleared in both branches so the view shows all rows again
                        ' before the next material and after the loop ends.
                        myDataTableOrdenEnvioManuales.DefaultView.RowFilter = Nothing
                        ' El material ya está en la lista, no hacemos nada.
                    Else
                        Dim myRowDestino As DataRow = myDataTableOrdenEnvioManuales.NewRow
                        With myRowDestino
                            .Item("IdManual") = myRowMaterial.Item("IdManual")
                            .Item("Manual") = myRowMaterial.Item("Manual")
                            ' Materials added from the query always start at quantity 1, unlike
                            ' hand-added ones, which take the numeric box value.
                            .Item("Cantidad") = 1
                        End With
                        myDataTableOrdenEnvioManuales.Rows.Add(myRowDestino)
                        myDataTableOrdenEnvioManuales.DefaultView.RowFilter = Nothing

                    End If
                Next
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub BorrarControlesManuales()
        Try
            ' The finder is reset with a null id and empty text, and the quantity back to 0, ready
            ' for the next add.
            PonerValor(DBNull.Value, String.Empty, uxfndManual)
            PonerValor(0, uxnudCantidad)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region ' Funciones y Procedimientos

End Class
