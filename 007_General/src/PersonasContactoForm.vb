' A search form for contact persons that filters the list by owner type and owner, and from the
' selected row opens forms to edit, assign owners, mark a default contact or view contacts.
' PreInicializacion and PostInicializacion use the public properties to lock filters, run a first
' search or remove toolbar buttons. Changing the owner-type filter reads a configuration row that
' sets how the owner filter queries and displays its values, and stores in sFormulario the picker
' form that the owner filter's button later creates by reflection. After an edit, ActualizaGrid
' reloads one row and, like Predeterminar, rewrites the "Si"/"No" default column for every grid
' row of the same owner.
Imports Recursos
Imports Recursos.Comun
Public Class PersonasContactoForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20
    ''' <summary>
    ''' Fully qualified type name of the owner picker form, read from the "Formulario" column in
    ''' uxfltTipoPropietario_SelectedValueChanged; while it is Nothing or empty the owner filter's
    ''' button does nothing.
    ''' </summary>
    Private sFormulario As String


    ''' <summary>
    ''' When 0, PostInicializacion removes the Contactos button; otherwise Contactos passes it to
    ''' ContactosForm as the associated owner type.
    ''' </summary>
    Public Property IdTipoPropietarioContactos As Integer
    ''' <summary>
    ''' When greater than 0, the owner-type filter is locked to it and it is preset on the
    ''' assignment form; it is also sent when marking a default.
    ''' </summary>
    Public Property IdTipoPropietario As Integer
    ''' <summary>
    ''' When greater than 0, the owner filter is locked to this owner and a search runs at start;
    ''' when 0, the Predeterminar button is removed.
    ''' </summary>
    Public Property IdPropietario As Integer
    Public Property Propietario As Propietarios


#Region "Comportamiento Formulario"

    ''' <summary>
    ''' When Propietario is set, its owner type replaces any IdTipoPropietario assigned directly by
    ''' the caller.
    ''' </summary>
    Public Overrides Sub PreInicializacion()

        If Not Propietario Is Nothing Then
            IdTipoPropietario = Propietario.IdTipoPropietario
        End If

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each toolbar button holds its action handler in its Tag, not in a Click subscription.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietarioPersonaContacto)
        uxToolStripButtonPredeterminar.Tag = New EventHandler(AddressOf Predeterminar)
        uxToolStripButtonContactos.Tag = New EventHandler(AddressOf Contactos)



    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' The filter is checked and given its value before being disabled, so the user cannot
            ' change the caller's owner type.
            If IdTipoPropietario > 0 Then
                uxfltTipoPropietario.Checked = True
                ControlUX.PonerValor(IdTipoPropietario, uxfltTipoPropietario.ComboBox)
                uxfltTipoPropietario.Enabled = False
            End If

            uxfltPais.CargaDatos()
            ControlUX.PonerValor(1, uxfltPais.ComboBox)

            If IdPropietario > 0 Then
                'Establece el filtro de los propietarios:
                uxfltPropietario.Checked = True
                uxfltPropietario.Enabled = False

                ' Looks up the owner's display text with the filter's ProcSelect and MiembroValor;
                ' if no row comes back the text box is left as it is, but Valor is still set on
                ' the next line.
                Dim dRow As DataRow = Datos.SelectRegistro(uxfltPropietario.ProcSelect, _
                                                           uxfltPropietario.MiembroValor, IdPropietario)
                If Not dRow Is Nothing Then
                    uxfltPropietario.TextoTextBox = dRow.Item(uxfltPropietario.MiembroMostrar).ToString
                End If
                uxfltPropietario.Valor = IdPropietario

                ' The search runs at start only when a fixed owner is given; otherwise the grid
                ' waits for the user.
                Me.Busqueda()
            Else
                ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonPredeterminar)
            End If

            ' Without an owner type for contacts, the Contactos action has nothing to pass, so its
            ' button is removed.
            If IdTipoPropietarioContactos = 0 Then
                ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonContactos)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")

        End Try
    End Sub

#Region "Manejadores acciones"

    ''' <summary>
    ''' Opens the assignment form for the selected contact person as a non-modal MDI child and
    ''' refreshes the search when it closes.
    ''' </summary>
    Private Sub AsignarPropietarioPersonaContacto(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New PersonasContactoAsignaModiForm

        Try
            Dim dRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)

            If dRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Asignar propietario.")

            Else
                CType(frm, Recursos.Comun.ControlUX.GalvaraFormModi).Id = CInt(dRow.Item(NombreIdRegistro))
                If IdTipoPropietario > 0 Then
                    ControlUX.PonerValor(IdTipoPropietario, frm.uxcmbTipoPropietario)
                End If

                frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                frm.Show()

                ' Subscribing after Show works because Show does not block, so the form cannot
                ' have closed yet.
                AddHandler frm.FormClosed, AddressOf CerradoFormularioAsignar
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub CerradoFormularioAsignar(ByVal sender As Object, ByVal e As System.EventArgs)
        Busqueda()
    End Sub
    ''' <summary>
    ''' Calls the stored procedure that marks the selected owner link as default, then updates the
    ''' grid in place without a new search. For example, with rows (owner 5, link 10), (owner 5,
    ''' link 11) and (owner 7, link 12), selecting link 11 sets the first row to "No" and the second
    ''' to "Si", and leaves owner 7 untouched.
    ''' </summary>
    Private Sub Predeterminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim GestorParametros As New Comun.Datos.GestorParametros
        Try

            Dim dRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)

            If dRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Predeterminar")
            Else
                GestorParametros.Add("@IdPropietario", CInt(dRow.Item("IdPropietario")))
                GestorParametros.Add("@IdPersonaContactoPropietario", CInt(dRow.Item("IdPersonaContactoPropietario")))
                GestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                GestorParametros.Add("@IdTipoPropietario", IdTipoPropietario)

                Datos.Execute("up_PersonasContacto_Propietarios_Update_Predeterminado", GestorParametros)

                For Each DgRow As DataGridViewRow In uxgrd.Rows
                    If CInt(DgRow.Cells(uxColumnIdPropietario.Index).Value) = CInt(dRow.Item("IdPropietario")) Then
                        If CInt(DgRow.Cells(uxColumnIdPersonaContactoPropietario.Index).Value) <> CInt(dRow.Item("IdPersonaContactoPropietario")) Then
                            DgRow.Cells(uxColumnPredeterminadaSN.Index).Value = "No"
                        Else
                            DgRow.Cells(uxColumnPredeterminadaSN.Index).Value = "Si"
                        End If
                    End If
                Next


            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Toggling the type filter always clears the owner filter's check, and the owner filter is
    ''' only enabled while a type is chosen.
    ''' </summary>
    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        Me.uxfltPropietario.Enabled = Me.uxfltTipoPropietario.Checked
        Me.uxfltPropietario.Checked = False
    End Sub


    ''' <summary>
    ''' Clears the owner value first, because an owner id from the previous type means nothing under
    ''' the new one.
    ''' </summary>
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, _
                                                          ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            Me.uxfltPropietario.TextoTextBox = ""
            Me.uxfltPropietario.Valor = 0


            ' The configuration row for the type gives the search parameter, the value and display
            ' columns, the select procedure, the picker form and the caption, and its caption is
            ' also used as the owner column header.
            Dim dRow As DataRow = Datos.SelectRegistro("up_PersonasContactoTiposPropietarios_Select", "@IdTipoPropietario", Me.uxfltTipoPropietario.Valor)
            If Not dRow Is Nothing Then
                Me.uxfltPropietario.NombreParametroFiltrado = dRow.Item("ParametroBuscar")
                Me.uxfltPropietario.MiembroValor = dRow.Item("RegistroId")
                Me.uxfltPropietario.MiembroMostrar = dRow.Item("RegistroMostrar")
                Me.uxfltPropietario.ProcSelect = dRow.Item("ProcedimientoSelect")
                Me.sFormulario = dRow.Item("Formulario")
                Me.uxfltPropietario.Texto = dRow.Item("Nombre")

                'Cambiar los nombres de los header de las columnas:
                uxColumnPropietario.HeaderText = dRow.Item("Nombre")
            Else
                ' Without a configuration row only ProcSelect is cleared; sFormulario and the
                ' other settings keep their previous values.
                Me.uxfltPropietario.ProcSelect = String.Empty
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_SelectedValueChanged]")
        End Try
    End Sub
    ''' <summary>
    ''' Creates the owner picker from sFormulario by reflection, shows it modally in selection mode,
    ''' and copies the chosen name and id into the owner filter.
    ''' </summary>
    Private Sub uxfltPropietario_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        Dim fNavigationService As Recursos.Comun.ControlUX.GalvaraFormBusqueda
        Dim fNavigationService20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20
        Dim sNombreNamespace As String
        Dim sNombreForm As String
        Dim objH As Runtime.Remoting.ObjectHandle


        Try
            If Not CStr(Datos.IsNullOrNothing(sFormulario, "")) = "" Then

                ' The text before the last dot is passed to Activator.CreateInstance as the
                ' assembly name and the full string as the type name, so "Modulo.ClientesForm"
                ' loads type "Modulo.ClientesForm" from assembly "Modulo".
                Dim Posicion As Integer = InStrRev(sFormulario, ".")
                sNombreNamespace = Mid(sFormulario, 1, Posicion - 1)
                sNombreForm = Mid(sFormulario, Posicion + 1, sFormulario.Length - Posicion)

                objH = Activator.CreateInstance(sNombreNamespace, sFormulario)
                ' The newer base type is tried first; GalvaraFormBusqueda is the fallback.
                fNavigationService20 = TryCast(objH.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                fNavigationService = TryCast(objH.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                If Not fNavigationService20 Is Nothing Then
                    With fNavigationService20
                        .ModoSeleccion = True
                        ' ShowDialog blocks until the picker closes, so the selection read on the
                        ' next lines is final.
                        .ShowDialog()
                        Me.uxfltPropietario.TextoTextBox = .NombreRegistroSeleccionado
                        Me.uxfltPropietario.Valor = .IdRegistroSeleccionado
                        .Dispose()
                    End With
                Else
                    With fNavigationService
                        .ModoSeleccion = True
                        .ShowDialog()
                        Me.uxfltPropietario.TextoTextBox = .NombreRegistroSeleccionado
                        Me.uxfltPropietario.Valor = .IdRegistroSeleccionado
                        .Dispose()
                    End With
                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens ContactosForm for the selected record, using its id as the associated owner and
    ''' IdTipoPropietarioContactos as the owner type.
    ''' </summary>
    Private Sub Contactos(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim frmBusqueda As New ContactosForm


        Try

            Dim dRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)


            If dRow Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Clientes")
            Else

                frmBusqueda.IdTipoPropietario_Asociado = IdTipoPropietarioContactos
                frmBusqueda.IdPropietario_Asociado = CInt(dRow.Item(NombreIdRegistro))
                ' The button's text is passed in Tag, and the title gets a suffix so this window
                ' can be told apart from a plain contacts list.
                frmBusqueda.Tag = uxToolStripButtonContactos.Text
                frmBusqueda.Text &= " de personas de contacto"


                frmBusqueda.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                frmBusqueda.Show()

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region


#End Region

#Region "Comportamiento predeterminado"

    ''' <summary>
    ''' Builds the edit form and presets the owner type and owner only from filters that are
    ''' checked, so an unchecked filter's leftover value is not passed on.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        Dim frm As New PersonasContactoModiForm

        If uxfltTipoPropietario.Checked Then
            frm.IdTipoPropietario = CInt(uxfltTipoPropietario.Valor)
        End If
        If uxfltPropietario.Checked Then
            frm.IdPropietario = uxfltPropietario.Valor
        End If

        frm.Tag = Me.Tag

        Return frm

    End Function

    ''' <summary>
    ''' Returns True unless the selected contact person is linked to more than one owner and the
    ''' user answers No. With one linked row there is no prompt; with two the user must confirm,
    ''' because deleting unlinks them all.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        Try
            ComprobacionEliminar = True

            Dim dRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)

            If dRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
            Else
                Dim dt As DataTable = Datos.Select("up_PersonasContacto_Propietarios_Select", "@IdPersonaContacto", dRow.Item(Me.NombreIdRegistro))
                If Not dt Is Nothing AndAlso dt.Rows.Count > 1 Then
                    ComprobacionEliminar = MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", _
                                                  MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Reloads one record after a create or edit. A row already in myDataTable is overwritten in
    ''' place; a new one is appended, or loads the grid when the table is empty.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)

        Dim myDataRow As DataRow = Nothing
        Dim dt As DataTable
        Dim GestorParametros As New Comun.Datos.GestorParametros

        Try
            If Not Me.myDataTable Is Nothing Then
                ' Finds an existing row by comparing the id column with id as a string; Nothing
                ' means the record is new to the grid.
                myDataRow = Datos.CompruebaValorRegistro(Me.myDataTable, Me.NombreIdRegistro, CStr(id))
            End If

            ' The type filter's value is always sent, whether or not the filter is checked.
            GestorParametros.Add("@IdTipoPropietario", uxfltTipoPropietario.Valor)

            If myDataRow Is Nothing Then

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                ' NombreId is the parameter name and NombreIdRegistro the column name; the two can
                ' differ.
                GestorParametros.Add(Me.NombreId, CStr(id))

                dt = Datos.Select(Me.ProcSelect, GestorParametros)
                ' A reloaded default record means the other links of its owner are no longer
                ' default, so the grid rows of that owner are rewritten to "Si" or "No" as in
                ' Predeterminar.
                If dt.Rows(0).Item("Predeterminada").ToString = "1" Then
                    For Each DgRow As DataGridViewRow In uxgrd.Rows
                        If CInt(DgRow.Cells(uxColumnIdPropietario.Index).Value) = CInt(dt.Rows(0).Item("IdPropietario")) Then
                            If CInt(DgRow.Cells(uxColumnIdPersonaContactoPropietario.Index).Value) <> CInt(dt.Rows(0).Item("IdPersonaContactoPropietario")) Then
                                DgRow.Cells(uxColumnPredeterminadaSN.Index).Value = "No"
                            Else
                                DgRow.Cells(uxColumnPredeterminadaSN.Index).Value = "Si"
                            End If
                        End If
                    Next
                End If

                ' The first record replaces the table and binds it to the grid; later ones are
                ' copied in with ImportRow so the existing binding is kept.
                If Me.myDataTable Is Nothing OrElse Me.myDataTable.Rows.Count = 0 Then
                    Me.myDataTable = dt
                    ControlUX.CargaGrid(Me.myDataTable, Me.myDataGridView)
                Else
                    Me.myDataTable.ImportRow(dt.Rows(0))
                End If

                Me.ActualizaContador()

                Me.Cursor = System.Windows.Forms.Cursors.Default

            Else
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                GestorParametros.Add(Me.NombreId, CStr(myDataRow.Item(Me.NombreIdRegistro)))

                dt = Datos.Select(Me.ProcSelect, GestorParametros)

                If dt.Rows(0).Item("Predeterminada").ToString = "1" Then
                    For Each DgRow As DataGridViewRow In uxgrd.Rows
                        If CInt(DgRow.Cells(uxColumnIdPropietario.Index).Value) = CInt(dt.Rows(0).Item("IdPropietario")) Then
                            If CInt(DgRow.Cells(uxColumnIdPersonaContactoPropietario.Index).Value) <> CInt(dt.Rows(0).Item("IdPersonaContactoPropietario")) Then
                                DgRow.Cells(uxColumnPredeterminadaSN.Index).Value = "No"
                            Else
                                DgRow.Cells(uxColumnPredeterminadaSN.Index).Value = "Si"
                            End If
                        End If
                    Next
                End If

                ' The new data is formatted for the grid before its values are copied over the
                ' existing row, so the row keeps its position.
                ControlUX.FormateaDataTable(dt, Me.myDataGridView)
                myDataRow.ItemArray = dt.Rows(0).ItemArray
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        Catch ex As Exception
            ' The cursor is reset here too, because an exception skips the resets inside both
            ' branches.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region


End Class
