' Lists shipping addresses and filters them by owner type and owner. An owner type or owner passed
' in by the caller presets those filters, locks them, and triggers a search. Choosing an owner
' type loads a configuration row. That row sets how the owner filter loads its data and which
' search form its button opens by reflection. Toolbar buttons carry their handlers in Tag.
' Assigning an owner opens a separate form, and the list is searched again when that form closes.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Public Class DireccionesEnvioForm

#Region "Declaraciones"

    ''' <summary>
    ''' Holds the assembly-qualified name of the owner search form, written as "Assembly.Type". It
    ''' is set from the configuration row when an owner type is chosen and read when the owner
    ''' filter's button is clicked. It stays empty until a type with a configuration row is chosen.
    ''' </summary>
    Dim sFormulario As String
    Property IdTipoPropietario As Integer
    Property IdPropietario As Integer
    Property Propietario As Propietarios
#End Region

#Region "Inicializacion Formulario"

    ''' <summary>
    ''' When a Propietario object is supplied, its type replaces any IdTipoPropietario set directly.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        If Propietario IsNot Nothing Then
            IdTipoPropietario = Propietario.IdTipoPropietario
        End If
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietarioDireccionesEnvio)
    End Sub

    Public Overrides Sub PostInicializacion()
        Try

            ' The owner type is set before the owner because the owner-type handlers below clear
            ' and re-enable the owner filter.
            If IdTipoPropietario > 0 Then
                uxfltTipoPropietario.Checked = True
                uxfltTipoPropietario.Valor = IdTipoPropietario
                uxfltTipoPropietario.Enabled = False
            End If

            ' The country data must be loaded before value 1 can be selected in its combo.
            uxfltPais.CargaDatos()

            PonerValor(1, uxfltPais.ComboBox)

            If IdPropietario > 0 Then
                uxfltPropietario.Checked = True
                uxfltPropietario.Valor = IdPropietario
                uxfltPropietario.Enabled = False

                ' The owner's display text is looked up in the filter's loaded rows by its value
                ' column; if no row matches, the text is left unchanged.
                If uxfltPropietario.DataTable IsNot Nothing Then
                    Dim row As DataRow
                    row = CompruebaValorRegistro(uxfltPropietario.DataTable, uxfltPropietario.MiembroValor, IdPropietario)
                    If row IsNot Nothing Then uxfltPropietario.TextoTextBox = row.Item(uxfltPropietario.MiembroMostrar)
                End If

                ' A search runs automatically only when an owner is preset.
                Busqueda()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub AsignarPropietarioDireccionesEnvio(ByVal sender As Object, ByVal e As EventArgs)
        Dim frm As New DireccionesEnvioAsignaModiForm
        Dim drReg As DataRow

        Try
            ' Assignment needs a selected grid row; without one, the user is told and nothing
            ' opens.
            drReg = CogeRegistroActual(uxgrd)
            If drReg Is Nothing Then
                MsgBox("Seleccione un registro.", vbInformation, "Asignar propietario.")
                Exit Sub
            End If

            frm.Id = drReg.Item(NombreIdRegistro)

            If IdTipoPropietario > 0 Then
                With frm
                    PonerValor(IdTipoPropietario, .uxcmbTipoPropietario)
                End With
            End If

            frm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            ' Show does not wait for the form, so the refresh is tied to FormClosed instead of
            ' following this call.
            frm.Show()

            AddHandler frm.FormClosed, AddressOf CerradoFormularioAsignar

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub CerradoFormularioAsignar(ByVal sender As Object, ByVal e As EventArgs)
        Busqueda()
    End Sub

    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        ' Unchecking the owner type disables the owner filter, and any change to the check clears
        ' the owner selection.
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        uxfltPropietario.Checked = False
    End Sub

    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            ' The previous owner is cleared first because it belongs to the old type.
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0

            Dim row As DataRow
            ' The returned row supplies the owner filter's search parameter, value and display
            ' columns, select procedure, search form name and caption.
            row = Datos.SelectRegistro("up_DireccionesEnvioTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario.Valor)
            If row IsNot Nothing Then
                uxfltPropietario.NombreParametroFiltrado = row("ParametroBuscar")
                uxfltPropietario.MiembroValor = row("RegistroId")
                uxfltPropietario.MiembroMostrar = row("RegistroMostrar")
                uxfltPropietario.ProcSelect = row("ProcedimientoSelect")
                uxfltPropietario.CargaDatos()
                sFormulario = row("Formulario")
                uxfltPropietario.Texto = row("Nombre")
                uxColumnPropietario.HeaderText = row("Nombre")
            Else
                ' With no configuration row, the owner filter has no procedure to load from, and
                ' sFormulario keeps its previous value.
                uxfltPropietario.ProcSelect = String.Empty
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario.ClickBoton
        Try
            If CStr(Datos.IsNullOrNothing(sFormulario, "")) <> "" Then
                Dim pos As Integer

                ' For "Ensamblado.Form", pos is 11, so the assembly name is "Ensamblado";
                ' CreateInstance receives that name together with the full string as the type
                ' name.
                pos = InStrRev(sFormulario, ".")

                Dim NombreEnsamblado = Mid(sFormulario, 1, pos - 1)
                Dim NombreClase = Mid(sFormulario, pos + 1, sFormulario.Length - pos)
                Dim objHandle = Activator.CreateInstance(NombreEnsamblado, sFormulario)

                ' The instance is tried first as GalvaraFormBusqueda20 and otherwise used as
                ' GalvaraFormBusqueda. Either way it opens modally, and its selected name and id
                ' are copied into the owner filter.
                Dim control As GalvaraFormBusqueda20 = TryCast(objHandle.Unwrap(), GalvaraFormBusqueda20)
                Dim form As GalvaraFormBusqueda = TryCast(objHandle.Unwrap(), GalvaraFormBusqueda)

                If (Not control Is Nothing) Then
                    control.ModoSeleccion = True
                    control.ShowDialog()
                    uxfltPropietario.TextoTextBox = control.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = control.IdRegistroSeleccionado
                Else
                    form.ModoSeleccion = True
                    form.ShowDialog()
                    uxfltPropietario.TextoTextBox = form.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = form.IdRegistroSeleccionado
                End If


            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Acciones Ventana"

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim formHijo As New DireccionesEnvioModiForm

        ' The child edit form receives the type and owner only from filters that are checked, and
        ' it shares this form's Tag.
        If uxfltTipoPropietario.Checked Then
            formHijo.IdTipoPropietario = uxfltTipoPropietario.Valor
        End If

        If uxfltPropietario.Checked Then
            formHijo.IdPropietario = uxfltPropietario.Valor
        End If

        formHijo.Tag = Me.Tag

        Return formHijo
    End Function

#End Region

#Region "Filtros de Busqueda"

    ''' <summary>
    ''' Adds no parameters and leaves the filter string as received.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

#End Region

#Region "Cargar Datos"

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

#End Region

#Region "Eliminar Registro"

    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim result As Boolean
        Dim drReg As DataRow
        Dim dt As DataTable
        Try
            ' The result starts as True, so if no row is selected, the message is shown and True
            ' is still returned. An exception is logged and returns the value held at that point.
            result = True
            drReg = CogeRegistroActual(uxgrd)
            If drReg Is Nothing Then
                MsgBox("Seleccione un registro.", vbInformation, "Eliminar registro.")
                Exit Try
            End If

            dt = Datos.Select("up_CentrosTrabajo_Propietarios_Select", "@IdCentroTrabajo", drReg.Item(NombreIdRegistro))
            ' Confirmation is asked only when more than one owner row comes back; zero or one row
            ' proceeds without asking.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 1 Then
                result = MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
        Return result
    End Function

#End Region

End Class
