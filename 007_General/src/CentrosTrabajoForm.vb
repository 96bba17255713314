' A list form for work centres, filtered by owner type, owner, country and name. Callers may set
' Propietario, IdPropietario and OcultarTipoPropietario before initialization. PreInicializacion
' derives the owner type from Propietario, and PostInicializacion then locks the filters, adjusts
' the layout and, when an owner is fixed, runs the search at once. Changing the owner type
' reconfigures the owner filter from a database row, including the lookup form that the filter's
' button creates by reflection. Toolbar buttons carry their actions as handlers in Tag, and edit
' and assignment forms receive the owner settings chosen here.
Imports Recursos
Imports Recursos.Comun

Public Class CentrosTrabajoForm

#Region "Declaraciones"

    ''' <summary>
    ''' Full type name of the owner lookup form, taken from the "Formulario" column when the owner
    ''' type changes; when it is empty, the owner filter's button does nothing.
    ''' </summary>
    Private sFormulario As String

    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    Private _IdPropietario As Integer
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' When set before initialization, its IdTipoPropietario overwrites the IdTipoPropietario
    ''' property in PreInicializacion.
    ''' </summary>
    Private _Propietario As Propietarios
    Public Property Propietario() As Propietarios
        Get
            Return _Propietario
        End Get
        Set(ByVal value As Propietarios)
            _Propietario = value
        End Set
    End Property

    ''' <summary>
    ''' When True, the owner-type filter is hidden, the other filters move up, and the flag is
    ''' copied to the edit form built in CogeFormularioAccion.
    ''' </summary>
    Private _OcultarTipoPropietario As Boolean = False
    Public Property OcultarTipoPropietario() As Boolean
        Get
            Return _OcultarTipoPropietario
        End Get
        Set(ByVal value As Boolean)
            _OcultarTipoPropietario = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Procedimiento que extiende la inicialización del formulario en el caso de que tengamos que hacer algo con carácter previo a la inicialización.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        ' This runs before PostInicializacion reads IdTipoPropietario, so a supplied Propietario
        ' decides which owner type the filter gets locked to.
        If Propietario IsNot Nothing Then
            IdTipoPropietario = Propietario.IdTipoPropietario
        End If
    End Sub

    ''' <summary>
    ''' Asigna los eventmanagers a los objetos que tienen como acción determinada una rutina estándar 
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Barra de herramientas 
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietarioCentroTrabajo)
    End Sub

    ''' <summary>
    ''' Este método se lanza una vez que el formulario ha terminado de inicializar sus datos.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' For owner type 50 a ModuloCalendario is built with this form and 5; the object is
            ' not kept in a field.
            If IdTipoPropietario = 50 Then
                Dim oModuloCalendario As New ModuloCalendario(Me, 5)
            End If

            ' A positive owner type checks the type filter, fixes its value and disables it; zero
            ' or less leaves the filter free for the user.
            If IdTipoPropietario > 0 Then
                uxfltTipoPropietario.Checked = True
                uxfltTipoPropietario.Valor = IdTipoPropietario
                uxfltTipoPropietario.Enabled = False
            End If

            uxfltPais.CargaDatos()
            PonerValor(1, uxfltPais.ComboBox)

            If OcultarTipoPropietario Then
                uxfltTipoPropietario.Visible = False

                ' hacemos que suba el control
                uxfltPais.Top = uxfltNombre.Top
                uxfltNombre.Top = uxfltPropietario.Top
                uxfltPropietario.Top = uxfltTipoPropietario.Top
                ' Fixed pixel sizes for the shorter filter box and the taller grid that fills the
                ' freed space.
                uxgbxFiltros.Height = 96

                uxgrd.Top = 105
                uxgrd.Height = 571

                ' For example, with an owner label of "Cliente" the caption becomes the existing
                ' title followed by " de cliente".
                Me.Text = Me.Text & " de " & LCase(uxfltPropietario.Texto)
            End If

            ' With a fixed owner the filter is locked, and its display text is found by looking
            ' the id up in the loaded DataTable under MiembroValor; if the table is missing or the
            ' id is absent the text stays as it was, but the search still runs.
            If IdPropietario > 0 Then
                uxfltPropietario.Checked = True
                uxfltPropietario.Valor = IdPropietario
                uxfltPropietario.Enabled = False

                If uxfltPropietario.DataTable IsNot Nothing Then
                    Dim oRow As DataRow = Recursos.Comun.Datos.CompruebaValorRegistro(uxfltPropietario.DataTable, uxfltPropietario.MiembroValor, CStr(IdPropietario))
                    If oRow IsNot Nothing Then
                        uxfltPropietario.TextoTextBox = CStr(oRow(uxfltPropietario.MiembroMostrar))
                    End If
                End If
                Busqueda()
            End If
        Catch ex As Exception
            ' Errors are logged instead of thrown, so the form stays open with whatever setup
            ' finished before the failure.
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

#Region "Acciones particulares"

#Region "Asignar Cliente"

    ''' <summary>
    ''' Needs a selected grid row. The assignment form opens non-modally as an MDI child, so this
    ''' method returns at once, and the grid refresh comes later from CerradoFormularioAsignar.
    ''' </summary>
    Private Sub AsignarPropietarioCentroTrabajo(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim oForm As New CentrosTrabajoAsignaModiForm
        Dim oRow As DataRow

        Try
            oRow = ControlUX.CogeRegistroActual(uxgrd)
            If oRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Asignar propietario.")
                Exit Sub
            End If
            oForm.Id = CInt(oRow(Me.NombreIdRegistro))

            If IdTipoPropietario > 0 Then
                ' Preselects the owner type in the assignment form when this list is limited to
                ' one type.
                PonerValor(IdTipoPropietario, oForm.uxcmbTipoPropietario)
            End If

            oForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            oForm.Show()

            ' This handler is the only path that refreshes the grid after an assignment is made.
            AddHandler oForm.FormClosed, AddressOf CerradoFormularioAsignar
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub CerradoFormularioAsignar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Busqueda()

    End Sub

#End Region

    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged

        ' The owner filter is usable only while the type filter is checked, and every toggle
        ' unchecks it, which drops any owner condition from the next search.
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        uxfltPropietario.Checked = False

    End Sub
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try

            ' Clears the owner first, so an id belonging to the previous owner type is not carried
            ' over.
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0
            'Recuperamos el formulario que corresponde al nuevo tipo de propietario.
            Dim oRow As DataRow = Recursos.Comun.Datos.SelectRegistro("up_CentrosTrabajoTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario.Valor)
            If oRow IsNot Nothing Then
                uxfltPropietario.NombreParametroFiltrado = CStr(oRow("ParametroBuscar"))
                uxfltPropietario.MiembroValor = CStr(oRow("RegistroId"))
                uxfltPropietario.MiembroMostrar = CStr(oRow("RegistroMostrar"))
                uxfltPropietario.ProcSelect = CStr(oRow("ProcedimientoSelect"))
                uxfltPropietario.CargaDatos()
                sFormulario = CStr(oRow("Formulario"))
                uxfltPropietario.Texto = CStr(oRow("Nombre"))
                uxColumnPropietario.HeaderText = CStr(oRow("Nombre"))
            Else
                ' With no row only ProcSelect and sFormulario are cleared; the other filter
                ' settings and the column header keep the previous type's values.
                uxfltPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        Try
            ' sFormulario is split at its last dot. For "Clientes.ClientesForm", the text before
            ' the dot ("Clientes") is the assembly name passed to Activator.CreateInstance, and
            ' the full string is the type name.
            If CStr(Datos.IsNullOrNothing(sFormulario, "")) <> "" Then
                Dim nPos As Integer = InStrRev(sFormulario, ".")
                Dim oForm As Comun.ControlUX.GalvaraFormBusqueda
                Dim oForm2 As Comun.ControlUX.GalvaraFormBusqueda20
                Dim oHandle As System.Runtime.Remoting.ObjectHandle
                'Obtenemos el namespace del formulario
                Dim sNameSpace As String = Mid(sFormulario, 1, nPos - 1)
                'Obtenemos el nombre de la clase que debemos de instanciar
                Dim sClase As String = Mid(sFormulario, nPos + 1, sFormulario.Length - nPos)
                oHandle = Activator.CreateInstance(sNameSpace, sFormulario)
                ' The GalvaraFormBusqueda20 cast is tried first, so a form that passes both casts
                ' opens through oForm2.
                oForm2 = TryCast(oHandle.Unwrap, Comun.ControlUX.GalvaraFormBusqueda20)
                oForm = TryCast(oHandle.Unwrap, Comun.ControlUX.GalvaraFormBusqueda)
                If oForm2 IsNot Nothing Then
                    oForm2.ModoSeleccion = True
                    ' The lookup is shown modally, so the selected name and id are read only after
                    ' it closes; it is disposed afterwards.
                    oForm2.ShowDialog()
                    uxfltPropietario.TextoTextBox = oForm2.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = oForm2.IdRegistroSeleccionado
                    oForm2.Dispose()
                Else
                    oForm.ModoSeleccion = True
                    oForm.ShowDialog()
                    uxfltPropietario.TextoTextBox = oForm.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = oForm.IdRegistroSeleccionado
                    oForm.Dispose()
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CogeFormularioAccion( _
        ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario _
        ) As Comun.ControlUX.GalvaraFormModi20

        ' The owner type and owner are copied only from checked filters. Otherwise, for modify,
        ' delete and view, the owner comes from the current row's IdPropietario, and a DBNull or a
        ' missing row leaves it unset; a new record gets none.
        Dim oForm As New CentrosTrabajoModiForm
        Dim oRow As DataRow

        oForm.Tag = Me.Tag
        If uxfltTipoPropietario.Checked Then oForm.IdTipoPropietario = CInt(uxfltTipoPropietario.Valor)
        If uxfltPropietario.Checked Then
            oForm.IdPropietario = uxfltPropietario.Valor
        ElseIf tipoAccion = Comun.ControlUX.TipoAccionEstandarFormulario.Modificacion _
            OrElse tipoAccion = Comun.ControlUX.TipoAccionEstandarFormulario.Eliminacion _
            OrElse tipoAccion = Comun.ControlUX.TipoAccionEstandarFormulario.Ver Then

            oRow = ControlUX.CogeRegistroActual(Me.myDataGridView)
            If oRow IsNot Nothing AndAlso oRow("IdPropietario") IsNot System.DBNull.Value Then
                oForm.IdPropietario = CInt(oRow("IdPropietario"))
            End If
        End If
        oForm.OcultarTipoPropietario = OcultarTipoPropietario
        Return oForm

    End Function

#End Region

    ''' <summary>
    ''' Left empty, so this form adds nothing to parameters or cadenaFiltrado.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    ''' <summary>
    ''' Carga los datos de un registro en el formulario
    ''' </summary>
    ''' <param name="id">Id del registro que ha de modificarse</param>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object

        ' Always returns Nothing; this list form loads no single record itself.
        Return Nothing

    End Function

    ''' <summary>
    ''' Procedimiento que se ejecutará después de recuperar los datos de un registro
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Si existe más de un CentroTrabajoPropietario, pedimos confirmación para eliminar desvinculando todos los propietarios
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim oRow As DataRow
        Dim oDT As DataTable
        Try
            ' Starts as True. Only a missing selection, a "No" answer or an exception returns
            ' False. For example, a centre with one owner row is deleted without a prompt, while
            ' two or more rows ask for confirmation first.
            ComprobacionEliminar = True

            oRow = ControlUX.CogeRegistroActual(Me.uxgrd)
            If oRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
                ComprobacionEliminar = False
                Exit Function
            End If

            oDT = Datos.Select("up_CentrosTrabajo_Propietarios_Select", _
                                                "@IdCentroTrabajo", oRow(Me.NombreIdRegistro))
            If oDT IsNot Nothing AndAlso oDT.Rows.Count > 1 Then
                ComprobacionEliminar = MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            ComprobacionEliminar = False
        End Try

    End Function

End Class
