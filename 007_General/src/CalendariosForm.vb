' Lists calendars in a grid, wires the toolbar buttons to their actions, and adds two more:
' assigning an owner and viewing a calendar. Before initialization, the caller-set predefined or
' user calendar type id is used to look up an owner type. After initialization, that owner type
' locks the owner-type filter, and a non-empty CadenaIdsPropietarios resolves owner names and runs
' a search at once. The selected owner type configures the owner filter and stores the search form
' type in sFormulario, which the lookup button later instantiates. The same caller-set properties
' feed the search parameters and are passed on to the edit form.
Imports Recursos

Public Class CalendariosForm

#Region "Declaraciones"
    ''' <summary>
    ''' Fully qualified type name of the owner search form for the current owner type; empty when
    ''' the type has no configuration row.
    ''' </summary>
    Private sFormulario As String
    ''' <summary>
    ''' Owner type derived in PreInicializacion from the calendar type; 0 means none was found and
    ''' the owner-type filter stays free.
    ''' </summary>
    Private iIdTipoPropietario As Integer
    Public Property IdCalendarioTipoPredefinido As Integer
    Public Property IdCalendarioTipoUsuario As Integer
    Public Property CadenaIdsPropietarios As String

#End Region

#Region "Sobreescritura de metodos del padre"
    Public Overrides Sub PreInicializacion()
        Dim regUsuario As DataRow = Nothing
        Try
            ' The "yyyy" format with up-down spinners makes both pickers choose years only;
            ' CogeInformacionFiltros reads just the Year part.
            uxfltAños.DateTimePickerDesde.CustomFormat = "yyyy"
            uxfltAños.DateTimePickerHasta.CustomFormat = "yyyy"
            uxfltAños.DateTimePickerDesde.ShowUpDown = True
            uxfltAños.DateTimePickerHasta.ShowUpDown = True

            ' The predefined type is checked first, so if both ids are set, the predefined type's
            ' owner type wins here.
            If IdCalendarioTipoPredefinido > 0 Then
                regUsuario = Comun.Datos.SelectRegistro("up_CalendariosTiposPredefinidos_Select", "@IdCalendarioTipoPredefinido", IdCalendarioTipoPredefinido)
            ElseIf IdCalendarioTipoUsuario > 0 Then
                regUsuario = Comun.Datos.SelectRegistro("up_CalendariosTiposUsuario_Select", "@IdCalendarioTipoUsuario", IdCalendarioTipoUsuario)
            End If
            If regUsuario IsNot Nothing Then
                iIdTipoPropietario = CInt(regUsuario("IdTipoPropietario"))
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each button's Tag carries the EventHandler for its action; calling the base first lets
        ' these assignments take precedence over any it makes.
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)
        uxToolStripButtonAsignarPropietario.Tag = New System.EventHandler(AddressOf AsignarPropietarioCalendario)
        uxToolStripButtonVerCalendario.Tag = New System.EventHandler(AddressOf VerCalendario)
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Locks the owner-type filter to the derived type so the user cannot widen the list
            ' beyond it.
            If iIdTipoPropietario > 0 Then
                uxfltTipoPropietario.Checked = True
                uxfltTipoPropietario.Valor = iIdTipoPropietario
                uxfltTipoPropietario.Enabled = False
            End If
            If Not String.IsNullOrEmpty(Me.CadenaIdsPropietarios) Then
                uxfltNombrePropietarios.Checked = True
                ' The name string is empty unless iIdTipoPropietario is also set, so the list is
                ' only filled when both the type and the ids are known.
                uxfltNombrePropietarios.ListBox.DataSource = Comun.Datos.CogeListaValores(CreaCadenaNombresPropietario(), ","c)
                uxfltPropietario.Visible = False
                ' Runs the search immediately so the grid opens already filtered to the given
                ' owners.
                Busqueda()
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region "Acciones"

    Private Sub AsignarPropietarioCalendario(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmAsigna As New CalendariosAsignaModiForm
        Try
            ' Returns Nothing when the grid has no current row, which stops the action with a
            ' message.
            Dim regUsuario As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If regUsuario Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            frmAsigna.IdCalendario = CType(regUsuario.Item(NombreIdRegistro), Integer)
            frmAsigna.MdiParent = GLOBAL_FormularioPrincipalInstancia
            frmAsigna.Show()
            ' The handler is attached after Show; when the assignment form closes, the search
            ' reruns so the grid reflects the new owner.
            AddHandler frmAsigna.FormClosed, AddressOf CerradoFormularioAsignar
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub CerradoFormularioAsignar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Busqueda()
    End Sub

    Private Sub VerCalendario(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New CalendariosVerCalendarioForm
        Try
            Dim regUsuario As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If regUsuario Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            ' Both id lists are built from grid columns; the current-row check above only ensures
            ' something is selected.
            frm.CadenaIdsCalendarios = Comun.ControlUX.CreaListaEnteros(uxgrd, uxColumnIdCalendario.DataPropertyName, ",")
            frm.CadenaIdsPropietarios = Comun.ControlUX.CreaListaEnteros(uxgrd, uxColumnIdPropietario.DataPropertyName, ",")
            frm.Show()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Manejadores de eventos"

    Private Sub uxgrd_CellValueNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles uxgrd.CellValueNeeded
        Dim _grd As DataGridView = CType(sender, DataGridView)
        ' The hidden color column holds an ARGB integer; for example, -65536 (0xFFFF0000) gives
        ' opaque red, used for both the normal and selected background so selection does not hide
        ' the color.
        Dim _color As Color = Color.FromArgb(CInt(_grd.Rows(e.RowIndex).Cells.Item(Me.uxColumnValorColor.Name).Value))
        _grd.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = _color
        _grd.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.SelectionBackColor = _color
    End Sub

    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        ' The owner filter is usable only while an owner type is chosen, and any toggle clears its
        ' checked state.
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        uxfltPropietario.Checked = False
    End Sub

    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            ' Clears the previous owner choice because it belonged to the former type.
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0
            ' The type's row supplies the search parameter name, id and display columns, select
            ' procedure and search form for the owner filter.
            Dim regTipo As DataRow = Comun.Datos.SelectRegistro("up_CalendariosTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario.Valor)
            If regTipo IsNot Nothing Then
                uxfltPropietario.NombreParametroFiltrado = CStr(regTipo.Item("ParametroBuscar"))
                uxfltPropietario.MiembroValor = CStr(regTipo.Item("RegistroId"))
                uxfltPropietario.MiembroMostrar = CStr(regTipo.Item("RegistroMostrar"))
                uxfltPropietario.ProcSelect = CStr(regTipo.Item("ProcedimientoSelect"))

                uxfltPropietario.Texto = CStr(regTipo.Item("Nombre"))
                uxfltNombrePropietarios.Texto = CStr(regTipo.Item("Nombre"))
                sFormulario = CStr(regTipo.Item("Formulario"))
            Else
                ' Without a configuration row, the owner filter gets no procedure, and the lookup
                ' button does nothing because sFormulario is empty.
                uxfltPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltPropietario_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        Try
            If CStr(Comun.Datos.IsNullOrNothing(sFormulario, "")) <> "" Then
                ' For "General.ClientesForm", pos is 8, namespac becomes "General" and nombreForm
                ' "ClientesForm".
                Dim pos As Integer = InStrRev(sFormulario, ".")
                Dim namespac As String = "" : namespac = Mid(sFormulario, 1, pos - 1)
                Dim nombreForm As String = "" : nombreForm = Mid(sFormulario, pos + 1, sFormulario.Length - pos)
                Dim ojbHandel As System.Runtime.Remoting.ObjectHandle
                ' The text before the last dot is passed as the assembly name, and the full string
                ' as the type name.
                ojbHandel = Activator.CreateInstance(namespac, sFormulario)
                ' The instance is tried as both search form base types; the 20 variant is used
                ' when the cast succeeds, otherwise the other one.
                Dim frm20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(ojbHandel.Unwrap(), Comun.ControlUX.GalvaraFormBusqueda20)
                Dim frm As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(ojbHandel.Unwrap(), Comun.ControlUX.GalvaraFormBusqueda)

                If frm20 IsNot Nothing Then
                    frm20.ModoSeleccion = True
                    frm20.ShowDialog()
                    uxfltPropietario.TextoTextBox = frm20.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = frm20.IdRegistroSeleccionado
                Else
                    frm.ModoSeleccion = True
                    frm.ShowDialog()
                    uxfltPropietario.TextoTextBox = frm.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = frm.IdRegistroSeleccionado
                End If
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' tipoAccion is not consulted; every action opens CalendariosModiForm carrying this form's
    ''' calendar type and owner context.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim frmModi As New General.CalendariosModiForm
        frmModi.IdCalendarioTipoPredefinido = Me.IdCalendarioTipoPredefinido
        frmModi.IdCalendarioTipoUsuario = Me.IdCalendarioTipoUsuario
        frmModi.CadenaIdsPropietarios = CadenaIdsPropietarios
        Return frmModi
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        If Not String.IsNullOrEmpty(Me.CadenaIdsPropietarios) Then
            parametros.Add("@IdsPropietario", Me.CadenaIdsPropietarios)
        End If

        ' Here the user type takes precedence over the predefined one, the reverse of the order
        ' used in PreInicializacion.
        If Me.IdCalendarioTipoUsuario > 0 Then
            parametros.Add("@IdCalendarioTipoUsuario", Me.IdCalendarioTipoUsuario)
        ElseIf IdCalendarioTipoPredefinido > 0 Then
            parametros.Add("@IdCalendarioTipoPredefinido", Me.IdCalendarioTipoPredefinido)
        End If

        If uxfltAños.Checked Then
            ' Only the year parts of the two pickers are sent, and only while the year filter is
            ' checked.
            parametros.Add("@AñoDesde", CInt(uxfltAños.DateTimePickerDesde.Value.Year))
            parametros.Add("@AñoHasta", CInt(uxfltAños.DateTimePickerHasta.Value.Year))
        End If
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' No single record is loaded in this list form; editing goes through the form returned by
        ' CogeFormularioAccion.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim eliminar As Boolean
        Try
            eliminar = True
            Dim regUsuario As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If regUsuario Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
                Return False
            End If
            ' Fetches the owners assigned to the selected calendar, keyed by the id column named
            ' by NombreIdRegistro.
            Dim dtPropietarios As DataTable = Comun.Datos.Select("up_Calendarios_Propietarios_Select", "@IdCalendario", regUsuario.Item(NombreIdRegistro))
            ' A confirmation is asked only with two or more owners; with zero or one, deletion
            ' proceeds without a prompt.
            If dtPropietarios IsNot Nothing AndAlso dtPropietarios.Rows.Count > 1 Then
                eliminar = MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
        ' If an exception was logged after the flag was set, the True set at the start is
        ' returned.
        Return eliminar
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region

    Private Function CreaCadenaNombresPropietario() As String
        Dim sNombresPropietario As String = String.Empty
        Try
            ' Both the owner type and the id list are required; otherwise an empty string is
            ' returned.
            If iIdTipoPropietario > 0 AndAlso Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then
                Dim regCalTipoProp As DataRow = Comun.Datos.SelectRegistro("up_CalendariosTiposPropietarios_Select", "@IdTipoPropietario", iIdTipoPropietario)
                If regCalTipoProp IsNot Nothing Then
                    ' Loads every row of the owner type's select procedure and narrows them in
                    ' memory.
                    Dim dtProps As DataTable = Comun.Datos.Select(CStr(regCalTipoProp("ProcedimientoSelect")))
                    ' With RegistroId "IdCliente" and ids "3,7", the filter becomes "IdCliente IN
                    ' (3,7)".
                    dtProps.DefaultView.RowFilter = CStr(regCalTipoProp("RegistroId")) & " IN (" & CadenaIdsPropietarios & ")"
                    ' Joins the display column of the matching rows with commas;
                    ' PostInicializacion splits this back into a list for the names filter.
                    sNombresPropietario = Comun.Datos.CogeCadenaValores(dtProps.DefaultView.ToTable, CStr(regCalTipoProp("RegistroMostrar")), ","c)
                End If
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
        Return sNombresPropietario
    End Function

End Class
