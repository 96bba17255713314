''' <summary>
''' A search form for contact permissions that wires its toolbar buttons to the standard actions and
''' builds a two-step "Realizador" filter: an owner type, then an owner of that type. Choosing a
''' type reads its settings from up_ContactosTiposPropietarios_Select and reconfigures the owner
''' filter's lookup. It also stores which picker form to open in sFormulario_Realizador, which the
''' owner filter's button later reads. That button loads the picker by reflection, shows it in
''' selection mode and copies back the chosen name and id. New, view and edit actions get a
''' ContactosPermisosModiForm, and deletion needs a selected grid row and a confirmation.
''' </summary>
Public Class ContactosPermisosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each handler is kept in its button's Tag rather than attached to a Click event in this
        ' class.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Private Sub uxfltTipoPropietario_Realizador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Realizador.CheckedChanged
        Try
            ' The owner filter is enabled and checked exactly when the type filter is checked, so
            ' unchecking the type also turns the owner filter off.
            uxfltPropietario_Realizador.Enabled = uxfltTipoPropietario_Realizador.Checked
            uxfltPropietario_Realizador.Checked = uxfltTipoPropietario_Realizador.Checked
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_Realizador_CheckedChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Holds the picker form's name as "Assembly.Class" or a bare class name, taken from the type's
    ''' Formulario column. It is empty when no type row was found, which disables the owner button's
    ''' action.
    ''' </summary>
    Private sFormulario_Realizador As String
    Private Sub uxfltTipoPropietario_Realizador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Realizador.SelectedValueChanged
        Try
            ' The previous owner is cleared first, so an id chosen under a different type is not
            ' kept.
            uxfltPropietario_Realizador.TextoTextBox = ""
            uxfltPropietario_Realizador.Valor = 0
            ' Valor here is the id selected in the type filter, and it picks the configuration
            ' row.
            Dim row As DataRow = Recursos.Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Realizador.Valor)
            If Not row Is Nothing Then
                uxfltPropietario_Realizador.Texto = row.Item("Nombre")
                uxfltPropietario_Realizador.NombreParametroFiltrado = row.Item("ParametroBuscar")
                uxfltPropietario_Realizador.MiembroValor = row.Item("RegistroId")
                uxfltPropietario_Realizador.MiembroMostrar = row.Item("RegistroMostrar")
                uxfltPropietario_Realizador.ProcSelect = row.Item("ProcedimientoSelect")

                ' A positive IdPropietario_Realizador preloads that owner by passing it as the
                ' parameter named in the RegistroId column.
                If IdPropietario_Realizador > 0 Then
                    uxfltPropietario_Realizador.ParametrosSelect.Parametros.Clear()
                    uxfltPropietario_Realizador.ParametrosSelect.Parametros.Add(row.Item("RegistroId"), IdPropietario_Realizador)
                    uxfltPropietario_Realizador.CargaDatos()
                End If

                sFormulario_Realizador = row.Item("Formulario").ToString


            Else
                ' With no configuration row, the owner lookup has no procedure and no picker form.
                uxfltPropietario_Realizador.ProcSelect = String.Empty
                sFormulario_Realizador = String.Empty
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_Realizador_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfltPropietario_Realizador_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Realizador.ClickBoton
        ' Nothing happens when no picker form is configured for the current type.
        If Recursos.Comun.Datos.IsNullOrNothing(sFormulario_Realizador, "") <> "" Then
            Try
                Dim i As Integer
                Dim assembly As System.Reflection.Assembly
                Dim o As Object = Nothing
                Dim t As Type = Nothing
                Dim sFormulario As String
                Dim formulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda
                Dim formulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20

                ' Dividimos el nombre del formulario en el nombre del ensamblado y la clase
                i = InStrRev(sFormulario_Realizador, ".")
                ' The text is split at the last dot. For example, "Lib.Forms.MyForm" gives i = 10,
                ' library "Lib.Forms" and class "MyForm". A name with no dot is looked up in the
                ' entry assembly.
                If i > 0 Then
                    ' Cargamos la librería que contiene el formulario a lanzar
                    Dim sLibreria As String = Mid(sFormulario_Realizador, 1, i - 1)
                    sFormulario = Mid(sFormulario_Realizador, i + 1, sFormulario_Realizador.Length - i)
                    assembly = System.Reflection.Assembly.Load(sLibreria)
                Else
                    sFormulario = sFormulario_Realizador
                    assembly = System.Reflection.Assembly.GetEntryAssembly
                End If

                ' Cogemos los objetos necesarios para invocar el formulario que hemos seleccionado
                Recursos.Comun.WindowsAPI.CogerObjetosParaInvocacion(assembly, o, t, sFormulario, Nothing)

                ' Lanzamos el formulario que hemos seleccionado
                formulario20 = TryCast(o, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                formulario = TryCast(o, Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                ' The newer search form type is tried first; the older GalvaraFormBusqueda type
                ' is used only when that cast yields Nothing.
                If Not formulario20 Is Nothing Then
                    ' ModoSeleccion must be set before ShowDialog. After the modal dialog closes,
                    ' the picked name and id are copied into the owner filter and the form is
                    ' released.
                    formulario20.ModoSeleccion = True
                    formulario20.ShowDialog()
                    uxfltPropietario_Realizador.TextoTextBox = formulario20.NombreRegistroSeleccionado
                    uxfltPropietario_Realizador.Valor = formulario20.IdRegistroSeleccionado
                    formulario20.Dispose()
                Else
                    ' This branch runs whenever the cast to GalvaraFormBusqueda20 gave Nothing.
                    formulario.ModoSeleccion = True
                    formulario.ShowDialog()
                    uxfltPropietario_Realizador.TextoTextBox = formulario.NombreRegistroSeleccionado
                    uxfltPropietario_Realizador.Valor = formulario.IdRegistroSeleccionado
                    formulario.Dispose()
                End If


            Catch ex As System.Exception
                Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltPropietario_Realizador_ClickBoton]")
            End Try
        End If
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' The same form class serves every action type, with a new instance on each call.
        Dim frm As New ContactosPermisosModiForm()
        Return frm
    End Function

    ''' <summary>
    ''' These are set by the caller before the type filter changes. A positive owner id is then
    ''' preselected in the owner filter.
    ''' </summary>
    Public Property IdTipoPropietario_Realizador As Integer
    Public Property IdPropietario_Realizador As Integer

    Private Delegate Sub CargaContactosResumenDelegate()

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
        Dim dt As DataTable
        Dim row As DataRow

        Try
            ' Nothing means no row is selected in uxgrd, and the user is told to pick one.
            row = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)

            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            Else
                dt = Recursos.Comun.Datos.Select("up_ContactosPermisosTipos_Select", "@IdContactoPermiso", row.Item("IdContactoPermiso"))
            End If

            ' The grid's current record is deleted only on an explicit Yes.
            If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación") = MsgBoxResult.Yes Then
                Recursos.Comun.ControlUX.EliminarRegistro(uxgrd)
            End If

        Catch ex As Exception
            ' Errors from the lookup or the deletion are logged through the shared error handler
            ' instead of being rethrown.
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[EliminarPersonalizado]")
        End Try
    End Sub
End Class
