' Lists contacts in a search grid whose filters can be locked to a given owner type and owner,
' either as "associated" or as "performer" owner. A caller sets the four owner ids and
' EsFormularioIncrustado before the form initialises, and PostInicializacion then fixes the
' matching filters and, when any owner type is set, runs the search at once. Choosing an owner
' type in a filter reads that type's configuration row, which sets how the owner filter loads and
' looks up values and which selection form its button opens by reflection. Toolbar buttons open
' related forms, and closing the assignment form refreshes the grid.
Option Explicit On
Option Strict On

Imports Recursos
Imports Recursos.Comun

Public Class ContactosSinAgruparForm
    ''' <summary>
    ''' Full type name of the selection form for the currently chosen performer owner type, taken
    ''' from the configuration row's "Formulario" column; an empty string makes the filter button do
    ''' nothing.
    ''' </summary>
    Private sFormulario_Realizador As String
    ''' <summary>
    ''' Same as sFormulario_Realizador but for the associated owner filter; written by its
    ''' SelectedValueChanged handler and read by its ClickBoton handler.
    ''' </summary>
    Private sFormulario_Asociado As String

#Region " Propiedades "
    ''' <summary>
    ''' Preset owner ids supplied by the caller before PostInicializacion runs; a value of zero or
    ''' less leaves the matching filter free for the user, a positive value locks it.
    ''' </summary>
    Dim _IdTipoPropietario_Asociado As Integer
    Public Property IdTipoPropietario_Asociado() As Integer
        Get
            Return _IdTipoPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Asociado = Value
        End Set
    End Property
    Dim _IdTipoPropietario_Realizador As Integer
    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Realizador = Value
        End Set
    End Property
    Dim _IdPropietario_Asociado As Integer
    Public Property IdPropietario_Asociado() As Integer
        Get
            Return _IdPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Asociado = Value
        End Set
    End Property
    Dim _IdPropietario_Realizador As Integer
    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Realizador = Value
        End Set
    End Property
    ''' <summary>
    ''' True when the form is shown inside another container; PostInicializacion then stretches the
    ''' grid and shows the filter group.
    ''' </summary>
    Dim _EsFormularioIncrustado As Boolean
    Public Property EsFormularioIncrustado() As Boolean
        Get
            Return _EsFormularioIncrustado
        End Get
        Set(ByVal Value As Boolean)
            _EsFormularioIncrustado = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The flag is reset before InitializeComponent, so a caller can only turn it on after
    ''' construction and before PostInicializacion.
    ''' </summary>
    Public Sub New()
        Me.EsFormularioIncrustado = False
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each toolbar button gets its action handler through its Tag instead of a Click subscription,
    ''' after the base form has set up its own handlers.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonContactosClasificacion.Tag = New EventHandler(AddressOf ContactosClasificacion)
        uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietariosContacto)
        uxToolStripButtonContactosTipos.Tag = New EventHandler(AddressOf TiposDeContactos)
    End Sub
    ''' <summary>
    ''' Applies the preset owner ids to the filters, locks them, adapts the layout when embedded,
    ''' and starts a search if an owner type was preset; any exception is logged and the form stays
    ''' open.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            If IdTipoPropietario_Asociado > 0 Then
                uxfltTipoPropietario_Asociado.Enabled = False
                uxfltTipoPropietario_Asociado.Checked = True
                ' Setting the type combo is what feeds the SelectedValueChanged handler below,
                ' which configures the owner filter and, with a positive IdPropietario_Asociado,
                ' loads its DataTable; the owner steps below rely on that having happened.
                Comun.ControlUX.PonerValor(IdTipoPropietario_Asociado, uxfltTipoPropietario_Asociado.ComboBox)
                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.Enabled = False
                    uxfltPropietario_Asociado.Checked = True
                    If uxfltPropietario_Asociado.DataTable IsNot Nothing Then
                        ' Looks up the preset owner in the loaded rows only to show its display
                        ' text; if the row is not found the text stays empty but Valor is still
                        ' set, so filtering by id still works.
                        Dim drfiltrocontacto As DataRow = Comun.Datos.CompruebaValorRegistro(uxfltPropietario_Asociado.DataTable, uxfltPropietario_Asociado.MiembroValor, IdPropietario_Asociado.ToString)
                        If drfiltrocontacto IsNot Nothing Then uxfltPropietario_Asociado.TextoTextBox = CType(drfiltrocontacto.Item(uxfltPropietario_Asociado.MiembroMostrar), String)
                    End If
                    uxfltPropietario_Asociado.Valor = IdPropietario_Asociado
                End If
            End If
            If IdTipoPropietario_Realizador > 0 Then
                uxfltTipoPropietario_Realizador.Enabled = False
                uxfltTipoPropietario_Realizador.Checked = True
                ' Same sequence as for the associated owner: the combo value drives the
                ' configuration of the performer owner filter before the preset owner is applied.
                Comun.ControlUX.PonerValor(IdTipoPropietario_Realizador, uxfltTipoPropietario_Realizador.ComboBox)
                If IdPropietario_Realizador > 0 Then
                    uxfltPropietario_Realizador.Enabled = False
                    uxfltPropietario_Realizador.Checked = True
                    If uxfltPropietario_Realizador.DataTable IsNot Nothing Then
                        Dim drfiltrocontacto As DataRow = Comun.Datos.CompruebaValorRegistro(uxfltPropietario_Realizador.DataTable, uxfltPropietario_Realizador.MiembroValor, IdPropietario_Realizador.ToString)
                        If drfiltrocontacto IsNot Nothing Then uxfltPropietario_Realizador.TextoTextBox = CType(drfiltrocontacto.Item(uxfltPropietario_Realizador.MiembroMostrar), String)
                    End If
                    uxfltPropietario_Realizador.Valor = IdPropietario_Realizador
                End If
            End If
            If EsFormularioIncrustado Then
                ' Stretches the grid down to 2 pixels above the container's bottom, e.g. a
                ' container 500 high with the grid at top 120 gives a height of 378.
                uxgrd.Height = uxToolStripContainer.Height - uxgrd.Top - 2
                myGroupBoxFiltros.Visible = True
                Comun.ControlUX.VisibilidadFiltros(myGroupBoxFiltros, myDataGridView, Nothing)
            End If
            ' Both ids are zero or positive in normal use, so a positive sum means at least one
            ' owner type was preset, e.g. 3 + 0 = 3 runs the search; the contact date filter is
            ' switched off first so the list is not narrowed by date.
            If IdTipoPropietario_Asociado + IdTipoPropietario_Realizador > 0 Then
                uxfltFechaContacto.Checked = False
                Buscar(Nothing, Nothing)
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the owner assignment form for the grid's current contact. With no current row the Item
    ''' access throws, the exception is only logged and nothing is shown.
    ''' </summary>
    Private Sub AsignarPropietariosContacto(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim newform As New ContactosAsignarModiForm
        Try
            Dim drr As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            With newform
                .Id = CType(drr.Item(NombreIdRegistro), Integer)
                .Text = "Asignar registros al contacto: '" & drr.Item("DescripcionContacto").ToString & "'"
                ' A disabled type filter means PostInicializacion locked it to a preset type, so
                ' that type is carried over to the new form.
                If Not (uxfltTipoPropietario_Asociado.Enabled) Then
                    .uxcmbTipoPropietario_Asociado.Valor = uxfltTipoPropietario_Asociado.Valor
                End If
                If Not (uxfltTipoPropietario_Realizador.Enabled) Then
                    .uxcmbTipoPropietario_Realizador.Valor = uxfltTipoPropietario_Realizador.Valor
                End If
                .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
            ' The handler is attached after Show, but the form is modeless, so closing it still
            ' reaches CerradoFormularioAsignar and refreshes the list.
            AddHandler newform.FormClosed, AddressOf CerradoFormularioAsignar
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub ContactosClasificacion(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim newform As New ContactosClasificacionesForm
        newform.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
        newform.Show()
    End Sub

    Private Sub TiposDeContactos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim newform As New TiposForm
        newform.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
        ' The new form is told which definition of types to edit through this fixed id.
        newform.IdTipoDefinicion = 8
        newform.Show()
    End Sub

    ''' <summary>
    ''' Re-runs the search so owners assigned or removed in the assignment form appear in the grid.
    ''' </summary>
    Private Sub CerradoFormularioAsignar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Busqueda()
    End Sub
    Public Overrides Sub Busqueda()
        MyBase.Busqueda()
    End Sub

    ''' <summary>
    ''' Copies the current contact's notes into the text box; with no current row the box keeps its
    ''' previous text.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Try
            Dim drr As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If drr IsNot Nothing Then
                uxtxtObservaciones.Text = drr.Item("Observaciones").ToString
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted

    End Sub

    ''' <summary>
    ''' The owner filter only makes sense once an owner type is chosen, so checking or unchecking
    ''' the type filter turns the owner filter on or off with it.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.CheckedChanged
        uxfltPropietario_Asociado.Enabled = uxfltTipoPropietario_Asociado.Checked
        uxfltPropietario_Asociado.Checked = uxfltTipoPropietario_Asociado.Checked
    End Sub
    ''' <summary>
    ''' Reconfigures the associated owner filter for the chosen owner type; any previously chosen
    ''' owner is cleared first because its id belongs to the old type's table.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.SelectedValueChanged
        Try
            uxfltPropietario_Asociado.TextoTextBox = ""
            uxfltPropietario_Asociado.Valor = 0
            ' One configuration row per owner type gives the filter's label, search parameter
            ' name, id and display columns, the procedure that loads its list and the selection
            ' form type.
            Dim drTipoContactoPropietarioFiltro As DataRow = Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Asociado.Valor)
            If drTipoContactoPropietarioFiltro IsNot Nothing Then
                uxfltPropietario_Asociado.Texto = CType(drTipoContactoPropietarioFiltro.Item("Nombre"), String)
                uxfltPropietario_Asociado.NombreParametroFiltrado = CType(drTipoContactoPropietarioFiltro.Item("ParametroBuscar"), String)
                uxfltPropietario_Asociado.MiembroValor = CType(drTipoContactoPropietarioFiltro.Item("RegistroId"), String)
                uxfltPropietario_Asociado.MiembroMostrar = CType(drTipoContactoPropietarioFiltro.Item("RegistroMostrar"), String)
                uxfltPropietario_Asociado.ProcSelect = CType(drTipoContactoPropietarioFiltro.Item("ProcedimientoSelect"), String)
                ' Only a preset owner triggers an immediate load, restricted to that single owner
                ' by passing its id under the type's id column name; otherwise data is loaded when
                ' the filter asks for it.
                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.ParametrosSelect.Parametros.Clear()
                    uxfltPropietario_Asociado.ParametrosSelect.Parametros.Add(CType(drTipoContactoPropietarioFiltro.Item("RegistroId"), String), IdPropietario_Asociado)
                    uxfltPropietario_Asociado.CargaDatos()
                End If
                sFormulario_Asociado = drTipoContactoPropietarioFiltro.Item("Formulario").ToString       'Este campo viene grabado con el nombre de la clase y el formulario '
            Else
                ' With no configuration for the type the filter has no source procedure and its
                ' button has no form to open.
                uxfltPropietario_Asociado.ProcSelect = String.Empty
                sFormulario_Asociado = String.Empty
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the configured selection form modally and copies the chosen owner's name and id into
    ''' the filter; does nothing while no form type is configured.
    ''' </summary>
    Private Sub uxfltPropietario_Asociado_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Asociado.ClickBoton
        If CType(Comun.Datos.IsNullOrNothing(sFormulario_Asociado, ""), String) <> "" Then
            Try
                ' The assembly name is everything before the last dot, e.g. "A.B.C" gives assembly
                ' "A.B" while the full string "A.B.C" is passed as the type name.
                Dim posicion As Integer = InStrRev(sFormulario_Asociado, ".")
                'Formulario 
                Dim sTexto1 As String = Mid(sFormulario_Asociado, 1, posicion - 1)
                'Nombre del Formulario.
                Dim sTexto2 As String = Mid(sFormulario_Asociado, posicion + 1, sFormulario_Asociado.Length - posicion)
                Dim ohHandle As System.Runtime.Remoting.ObjectHandle
                ohHandle = Activator.CreateInstance(sTexto1, Me.sFormulario_Asociado)
                ' The created object is tried against both selection form base types and whichever
                ' cast succeeds is used; the result is read after ShowDialog returns and the form
                ' is then disposed.
                Dim newForm As Comun.ControlUX.IntecoFormBusqueda20 = TryCast(ohHandle.Unwrap(), Comun.ControlUX.IntecoFormBusqueda20)
                Dim newForm20 As Comun.ControlUX.IntecoFormBusqueda = TryCast(ohHandle.Unwrap(), Comun.ControlUX.IntecoFormBusqueda)
                If newForm IsNot Nothing Then
                    newForm.ModoSeleccion = True
                    newForm.ShowDialog()
                    uxfltPropietario_Asociado.TextoTextBox = newForm.NombreRegistroSeleccionado
                    uxfltPropietario_Asociado.Valor = newForm.IdRegistroSeleccionado
                    newForm.Dispose()
                Else
                    ' Hay formularios que todavia utilizan el original.
                    newForm20.ModoSeleccion = True
                    newForm20.ShowDialog()
                    uxfltPropietario_Asociado.TextoTextBox = newForm20.NombreRegistroSeleccionado
                    uxfltPropietario_Asociado.Valor = newForm20.IdRegistroSeleccionado
                    newForm20.Dispose()
                End If
            Catch ex As Exception
                Comun.ControlErrores.Log(ex, Me)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the associated owner pair: the performer owner filter follows the type filter's
    ''' checked state.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Realizador_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Realizador.CheckedChanged
        uxfltPropietario_Realizador.Enabled = uxfltTipoPropietario_Realizador.Checked
        uxfltPropietario_Realizador.Checked = uxfltTipoPropietario_Realizador.Checked
    End Sub
    ''' <summary>
    ''' Same configuration steps as for the associated owner, applied to the performer owner filter
    ''' and its form path.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Realizador_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Realizador.SelectedValueChanged
        Try
            uxfltPropietario_Realizador.TextoTextBox = ""
            uxfltPropietario_Realizador.Valor = 0
            Dim drTipoContactoPropietarioFiltro As DataRow = Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Realizador.Valor)
            If drTipoContactoPropietarioFiltro IsNot Nothing Then
                uxfltPropietario_Realizador.Texto = CType(drTipoContactoPropietarioFiltro.Item("Nombre"), String)
                uxfltPropietario_Realizador.NombreParametroFiltrado = CStr(drTipoContactoPropietarioFiltro.Item("ParametroBuscar"))
                uxfltPropietario_Realizador.MiembroValor = CType(drTipoContactoPropietarioFiltro.Item("RegistroId"), String)
                uxfltPropietario_Realizador.MiembroMostrar = CType(drTipoContactoPropietarioFiltro.Item("RegistroMostrar"), String)
                uxfltPropietario_Realizador.ProcSelect = CType(drTipoContactoPropietarioFiltro.Item("ProcedimientoSelect"), String)
                ' Here any non-zero preset id triggers the immediate, single-owner load.
                If IdPropietario_Realizador <> 0 Then
                    uxfltPropietario_Realizador.ParametrosSelect.Parametros.Clear()
                    uxfltPropietario_Realizador.ParametrosSelect.Parametros.Add(CType(drTipoContactoPropietarioFiltro.Item("RegistroId"), String), IdPropietario_Realizador)
                    uxfltPropietario_Realizador.CargaDatos()
                End If
                sFormulario_Realizador = drTipoContactoPropietarioFiltro.Item("Formulario").ToString       'Este campo viene grabado con el nombre de la clase y el formulario '
            Else
                uxfltPropietario_Realizador.ProcSelect = String.Empty
                sFormulario_Realizador = String.Empty
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Same reflection-based selection as for the associated owner, writing the result into the
    ''' performer owner filter.
    ''' </summary>
    Private Sub uxfltPropietario_Realizador_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Realizador.ClickBoton
        If CType(Comun.Datos.IsNullOrNothing(sFormulario_Realizador, ""), String) <> "" Then
            Try
                Dim posicion As Integer = InStrRev(sFormulario_Realizador, ".")
                'Formulario 
                Dim sTexto1 As String = Mid(sFormulario_Realizador, 1, posicion - 1)
                'Nombre del Formulario.
                Dim sTexto2 As String = Mid(sFormulario_Realizador, posicion + 1, sFormulario_Realizador.Length - posicion)
                Dim ohHandle As System.Runtime.Remoting.ObjectHandle
                ohHandle = Activator.CreateInstance(sTexto1, Me.sFormulario_Realizador)
                Dim newForm As Comun.ControlUX.IntecoFormBusqueda20 = TryCast(ohHandle.Unwrap(), Comun.ControlUX.IntecoFormBusqueda20)
                Dim newForm20 As Comun.ControlUX.IntecoFormBusqueda = TryCast(ohHandle.Unwrap(), Comun.ControlUX.IntecoFormBusqueda)
                If newForm IsNot Nothing Then
                    newForm.ModoSeleccion = True
                    newForm.ShowDialog()
                    uxfltPropietario_Realizador.TextoTextBox = newForm.NombreRegistroSeleccionado
                    uxfltPropietario_Realizador.Valor = newForm.IdRegistroSeleccionado
                    newForm.Dispose()
                Else
                    ' Hay formularios que todavia utilizan el original.
                    newForm20.ModoSeleccion = True
                    newForm20.ShowDialog()
                    uxfltPropietario_Realizador.TextoTextBox = newForm20.NombreRegistroSeleccionado
                    uxfltPropietario_Realizador.Valor = newForm20.IdRegistroSeleccionado
                    newForm20.Dispose()
                End If
            Catch ex As Exception
                Comun.ControlErrores.Log(ex, Me)
            End Try
        End If
    End Sub
    'Entrada: valores recogidos en los nombres parametro de los filtros.
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.IntecoFormModi20
        ' Every action type gets a new edit form that carries the four preset owner ids, so a
        ' record created from a locked list starts with the same owners.
        Dim newform As New ContactosModiForm
        newform.IdTipoPropietario_Asociado = IdTipoPropietario_Asociado
        newform.IdPropietario_Asociado = IdPropietario_Asociado
        newform.IdTipoPropietario_Realizador = IdTipoPropietario_Realizador
        newform.IdPropietario_Realizador = IdPropietario_Realizador
        Return newform
    End Function
    Public Overrides Sub DespuesCargarDatos()
        MyBase.DespuesCargarDatos()
    End Sub
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        MyBase.ActualizaGrid(id)
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the contact has more than one owner; with one or no owner
    ''' rows, or a null owner table, deletion proceeds without a question.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Try
            ' The result starts as True. No selected record or a logged exception makes it False.
            ComprobacionEliminar = True
            Dim drr As DataRow
            Dim dtrPropietarios As DataTable
            drr = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If drr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
                ComprobacionEliminar = False
                Exit Function
            End If
            dtrPropietarios = Comun.Datos.Select("up_Contactos_Propietarios_Select", "@IdContacto", drr.Item(NombreIdRegistro))
            If dtrPropietarios IsNot Nothing Then
                If dtrPropietarios.Rows.Count > 1 Then
                    ' The answer decides the result: Yes keeps True, any other answer cancels the
                    ' deletion.
                    ComprobacionEliminar = MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes
                End If
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
            ComprobacionEliminar = False
        End Try
    End Function

    ''' <summary>
    ''' Loads the associated owner list when the filter requests its data, using the procedure and
    ''' parameters set when the owner type was chosen.
    ''' </summary>
    Private Sub uxfndPropietario_Asociado_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Asociado.DatosNecesitados
        Try
            uxfltPropietario_Asociado.CargaDatos()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the performer owner list on request in the same way; load failures are logged and the
    ''' filter keeps whatever it had.
    ''' </summary>
    Private Sub uxfndPropietario_Realizador_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Realizador.DatosNecesitados
        Try
            uxfltPropietario_Realizador.CargaDatos()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
