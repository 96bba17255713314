' Event handlers for an entity edit form that move provinces between assigned and available lists,
' keep the two collaborating-company combos in step and prefill the form from a chosen client.
' When the province combo changes, both company combos are reloaded, but only for one entity type.
' Picking a client through the finder reads that client's row and copies its name, document,
' address, province and consultant into the form, then replaces each contact grid's rows with at
' most one value from that row. Each handler catches its own exceptions and passes them to Log
' with the form.
Imports Recursos.Comun
Imports RecursosCF
Imports DatosCF = RecursosCF.ComunCF.Datos

Partial Public Class EntidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    Private Sub uxbtnDesasignar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesasignar.Click

        Try
            Dim drSeleccionado As DataRow
            ' Both guards warn the user and leave without changing either table: first when the
            ' assigned list is empty, then when nothing in it is selected.
            If Me.uxlstProvinciasAsignadas.Items.Count = 0 Then
                MsgBox("No hay ninguna provincia asignada.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If

            If Me.uxlstProvinciasAsignadas.SelectedItem Is Nothing Then
                MsgBox("Debe seleccionar una provincia para poder eliminarla.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If

            drSeleccionado = CogeRegistroActual(Me.uxlstProvinciasAsignadas)
            ' The row is copied into the available table while it still belongs to the assigned
            ' table, and only then removed. Rebinding the available list with its display and
            ' value members makes the moved province appear there.
            myDataTableProvinciasDisponibles.ImportRow(drSeleccionado)
            myDataTableProvinciasAsignadas.Rows.Remove(drSeleccionado)
            Me.uxlstProvinciasDisponibles.DataSource = myDataTableProvinciasDisponibles
            Me.uxlstProvinciasDisponibles.DisplayMember = "Nombre"
            Me.uxlstProvinciasDisponibles.ValueMember = "IdProvincia"

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbProvincia_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbProvincia.SelectedIndexChanged
        Try
            ' A province change reloads both collaborating-company combos, so any company chosen
            ' before is replaced by the freshly loaded lists.
            CargaEmpresasColaboradorasProgramaYComision()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbIdEntidadEmpresaColaboradora_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbIdEntidadEmpresaColaboradora.SelectedIndexChanged
        Try
            ' A Nothing value is ignored, so the program combo is left untouched in that case.
            If Not uxcmbIdEntidadEmpresaColaboradora.SelectedValue Is Nothing Then
                If Not uxcmbIdEntidadEmpresaColaboradora.SelectedValue Is DBNull.Value Then
                    ' With a real company selected, the program combo gets the same data source as
                    ' the company combo and then the same selected value, so both show that
                    ' company. A DBNull selection instead reloads the program combo from the
                    ' database, filtered to the collaborating-company entity type.
                    Datos.CopiaFuenteDatos(Me.uxcmbIdEntidadEmpresaColaboradora, Me.uxcmbIdEntidadEmpresaColaboradoraPrograma)
                    Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.SelectedValue = Me.uxcmbIdEntidadEmpresaColaboradora.SelectedValue
                Else
                    CargaCombo(Me.uxcmbIdEntidadEmpresaColaboradoraPrograma, "up_cf_Entidades_Select", "RazonSocial", "IdEntidad", True, True, "@IdTipoEntidad", DatosCF.TipoEntidad.EmpresaColaboradora)
                End If
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub CargaEmpresasColaboradorasProgramaYComision()
        Try
            ' Only an entity type whose value is 41 loads the combos; for any other type both
            ' combos keep their current contents. CInt throws if the selected value can't be
            ' converted, and the Catch below logs it.
            If CInt(uxcmbTipoEntidad.SelectedValue) = 41 Then
                Me.Cursor = Cursors.WaitCursor
                ' Both combos are filled by the same stored procedure with the same filter, so
                ' they start from identical lists.
                CargaCombo(Me.uxcmbIdEntidadEmpresaColaboradora, "up_cf_Entidades_Select", "RazonSocial", "IdEntidad", True, True, "@IdTipoEntidad", DatosCF.TipoEntidad.EmpresaColaboradora)
                CargaCombo(Me.uxcmbIdEntidadEmpresaColaboradoraPrograma, "up_cf_Entidades_Select", "RazonSocial", "IdEntidad", True, True, "@IdTipoEntidad", DatosCF.TipoEntidad.EmpresaColaboradora)
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndCliente_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCliente.ClickBoton
        ' Each button click gives the finder a new client form to search with.
        uxfndCliente.ControlEnlazado = New ClientesTelrivelForm
    End Sub

    Private Sub uxfndCliente_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCliente.IdSeleccionadoCambiado
        Try
            ' Prefilling only happens while the finder is enabled and the form's Id is 0. A null
            ' nullable value compared with 0 gives Nothing, which If treats as False, so an empty
            ' finder loads nothing.
            If Me.uxfndCliente.Enabled AndAlso Id = 0 Then
                If uxfndCliente.ValorNullableOfInteger > 0 Then
                    ' The client row is looked up with the finder's own procedure, parameter name
                    ' and value. Any failure while reading its columns ends up in the Catch below,
                    ' leaving the fields set so far filled in.
                    Dim drCliente As DataRow = Datos.SelectRegistro(uxfndCliente.ProcSelect, uxfndCliente.NombreParametro, uxfndCliente.Valor)
                    PonerValor(drCliente.Item("NombreComercial"), Me.uxtxtNombreComercial)
                    PonerValor(drCliente.Item("RazonSocial"), Me.uxtxtRazonSocial)
                    If Not IsDBNull(drCliente.Item("IdTipoDocumentoIdentificacion")) Then
                        ' A client's document type is only copied when it is one of these four
                        ' cases, each shown as the enumeration member listed beneath it. Any other
                        ' value leaves the document-type combo as it was.
                        Select Case CInt(drCliente("IdTipoDocumentoIdentificacion"))
                            Case DatosCF.TipoDocumentoIdentificacion.Cedula
                                PonerValor(DatosCF.TipoDocumentoIdentificacion.NIF, Me.uxcmbTipoDocumentoIdentificacion)
                            Case DatosCF.TipoDocumentoIdentificacion.NIF
                                PonerValor(DatosCF.TipoDocumentoIdentificacion.CIF, Me.uxcmbTipoDocumentoIdentificacion)
                            Case DatosCF.TipoDocumentoIdentificacion.NombramientoDeTutor
                                PonerValor(DatosCF.TipoDocumentoIdentificacion.NumeroSeguridadSocial, Me.uxcmbTipoDocumentoIdentificacion)
                            Case DatosCF.TipoDocumentoIdentificacion.NumeroSeguridadSocial
                                PonerValor(DatosCF.TipoDocumentoIdentificacion.Pasaporte, Me.uxcmbTipoDocumentoIdentificacion)
                        End Select
                    End If
                    PonerValor(drCliente.Item("CIF"), Me.uxtxtDocumentoIdentificacion)
                    PonerValor(drCliente.Item("Direccion"), Me.uxtxtDireccion)
                    PonerValor(drCliente.Item("Poblacion"), Me.uxtxtPoblacion)
                    PonerValor(drCliente.Item("CP"), Me.uxtxtCodigoPostal)
                    ' The tag keeps the raw postal code, or String.Empty when the column is
                    ' DBNull.
                    Me.uxtxtCodigoPostal.Tag = IIf(Not drCliente.Item("CP") Is DBNull.Value, drCliente.Item("CP"), String.Empty)
                    PonerValor(drCliente.Item("IdProvincia"), Me.uxcmbProvincia)
                    PonerValor(drCliente.Item("IdConsultor"), uxcmbConsultorClienteTelrivel)

                    ' Deletion repeats until the grid reports no rows, however many rows each call
                    ' removes. Old contact values from a previous client therefore never remain.
                    Do While Me.uxgrdEmail.RowCount > 0
                        uxgrdEmail.EliminarRegistros(False)
                    Loop
                    If Not IsDBNull(drCliente.Item("Email")) Then
                        ' The new row is built from the grid's own DataTable so it has that
                        ' table's columns. Only Valor is set before the row is handed to
                        ' AñadirRegistro; if the grid has no DataTable, nothing is added.
                        Dim dtEmail As DataTable = Me.uxgrdEmail.DataSource
                        If Not dtEmail Is Nothing Then
                            Dim drEmail As DataRow = dtEmail.NewRow
                            drEmail.Item("Valor") = drCliente.Item("Email")
                            uxgrdEmail.AñadirRegistro(drEmail)
                        End If
                    End If

                    Do While Me.uxgrdTelefonoFijo.RowCount > 0
                        uxgrdTelefonoFijo.EliminarRegistros(False)
                    Loop
                    If Not IsDBNull(drCliente.Item("Telefono")) Then
                        Dim dtTelefono As DataTable = Me.uxgrdTelefonoFijo.DataSource
                        If Not dtTelefono Is Nothing Then
                            Dim drTelefono As DataRow = dtTelefono.NewRow
                            drTelefono.Item("Valor") = drCliente.Item("Telefono")
                            uxgrdTelefonoFijo.AñadirRegistro(drTelefono)
                        End If
                    End If

                    Do While Me.uxgrdFax.RowCount > 0
                        uxgrdFax.EliminarRegistros(False)
                    Loop
                    If Not IsDBNull(drCliente.Item("Fax")) Then
                        Dim dtFax As DataTable = Me.uxgrdFax.DataSource
                        If Not dtFax Is Nothing Then
                            Dim drFax As DataRow = dtFax.NewRow
                            drFax.Item("Valor") = drCliente.Item("Fax")
                            uxgrdFax.AñadirRegistro(drFax)
                        End If
                    End If

                    Do While Me.uxgrdPaginaWeb.RowCount > 0
                        uxgrdPaginaWeb.EliminarRegistros(False)
                    Loop
                    If Not IsDBNull(drCliente.Item("DireccionWeb")) Then
                        Dim dtPaginaWeb As DataTable = Me.uxgrdPaginaWeb.DataSource
                        If Not dtPaginaWeb Is Nothing Then
                            Dim drPaginaWeb As DataRow = dtPaginaWeb.NewRow
                            drPaginaWeb.Item("Valor") = drCliente.Item("DireccionWeb")
                            uxgrdPaginaWeb.AñadirRegistro(drPaginaWeb)
                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            ' This call also passes True and the handler's name, unlike the other handlers, which
            ' pass only the exception and the form.
            Log(ex, Me, True, "[uxfndCliente_IdSeleccionadoCambiado]")
        End Try
    End Sub

End Class
