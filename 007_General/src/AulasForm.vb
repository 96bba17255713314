' Provides the classroom search form: it filters classrooms by owner type, owner or owner document
' (CIF), opens related forms from the toolbar, and shows popups from two grid columns. The nested
' Config class loads a key/value configuration table once and shares it. That table names the
' planning, rental-contract and specialties forms, which are created by reflection, and
' PostInicializacion removes the buttons whose form is not configured. The caller must set the
' owner properties before PostInicializacion runs, because that method locks the filters to those
' values. Choosing an owner type loads the procedure and selection form that the owner picker then
' uses.
#Region " Referencias a otros Espacios de Nombres "

Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.WindowsAPI

#End Region

Public Class AulasForm

#Region " Propiedades "

    ''' <summary>
    ''' Selection form path for the owner picker, taken from the "Formulario" column in
    ''' uxfltTipoPropietario_SelectedValueChanged. When it is empty, uxfltPropietario_ClickBoton
    ''' does nothing.
    ''' </summary>
    Private sFormulario As String

    ''' <summary>
    ''' One panel instance is reused for every click on the files column. It is added to Controls on
    ''' first use and then only repositioned and refilled.
    ''' </summary>
    Private WithEvents myPanelArchivosAsignados As New Recursos.PanelArchivosAsignados

    ''' <summary>
    ''' Owner context supplied by the caller. PostInicializacion treats a value of 0 as "no preset",
    ''' and CogeFormularioAccion passes these values on to the edit form.
    ''' </summary>
    Private _IdTipoPropietario As Integer
    Private _IdPropietario As Integer
    ''' <summary>
    ''' A non-empty value switches PostInicializacion into document mode, where the owner is
    ''' filtered by CIF instead of by Id.
    ''' </summary>
    Private _CIF_Propietario As String

    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property CIF_Propietario() As String
        Get
            Return _CIF_Propietario
        End Get
        Set(ByVal value As String)
            _CIF_Propietario = value
        End Set
    End Property

#End Region

#Region "Configuración"
    ''' <summary>
    ''' Process-wide singleton holding the configuration table. It is built by the shared
    ''' constructor, so the stored procedure runs at most once per application domain, unless
    ''' instance is replaced.
    ''' </summary>
    Public Class Config
        Private Shared _instance As Config
        Private myTable As DataTable

        ''' <summary>
        ''' The shared constructor runs before Config is first used, so instance is already filled
        ''' when the field myConfig of AulasForm reads it.
        ''' </summary>
        Shared Sub New()
            Dim myConfig As New Config
            instance = myConfig
        End Sub

        ''' <summary>
        ''' The setter is public, so replacing the instance changes the configuration seen by every
        ''' form that reads Config.instance afterwards.
        ''' </summary>
        Public Shared Property instance() As Config
            Get
                Return _instance
            End Get
            Set(ByVal value As Config)
                _instance = value
            End Set
        End Property

        ''' <summary>
        ''' A load failure is swallowed and leaves myTable as Nothing. getValue then fails inside
        ''' its Try and returns DBNull.Value for every key.
        ''' </summary>
        Private Sub New()
            Try
                myTable = Recursos.Comun.Datos.Select("up_au_Configuracion_Select")
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Returns the Valor of the first row whose Clave matches, or DBNull.Value when no row
        ''' matches or the lookup throws. Callers call ToString on the result, and
        ''' DBNull.Value.ToString gives an empty string, so a missing key reads as "not configured".
        ''' </summary>
        Public Function getValue(ByVal clave As String) As Object
            Try
                Dim rows() As DataRow
                ' For example, clave "FormularioPlanificacion" produces the filter expression
                ' Clave='FormularioPlanificacion'.
                rows = myTable.Select("Clave='" & clave & "'")
                If rows.Length > 0 Then
                    Return rows(0)("Valor")
                Else
                    Return DBNull.Value
                End If
            Catch exp As Exception
                Return DBNull.Value
            End Try
        End Function
    End Class
#End Region

    ''' <summary>
    ''' Every AulasForm instance reads the same shared Config object.
    ''' </summary>
    Dim myConfig As Config = Config.instance
#Region " Manejadores "

    ''' <summary>
    ''' Each toolbar button keeps its action delegate in Tag. The base setup runs first, then these
    ''' assignments fill in this form's actions.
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

        ' Three of these four buttons may be removed in PostInicializacion when their form is not
        ' configured. OtrasOcupaciones has no such check.
        uxToolStripButtonOcupacion.Tag = New EventHandler(AddressOf Ocupacion)
        uxToolStripButtonOtrasOcupaciones.Tag = New EventHandler(AddressOf OtrasOcupaciones)
        uxToolStripButtonContratosAlquiler.Tag = New EventHandler(AddressOf ContratosAlquiler)
        uxToolStripButtonEspecialidades.Tag = New EventHandler(AddressOf Especialidades)

    End Sub

#End Region


    ''' <summary>
    ''' The steps run in this order: drop unconfigured buttons, set column images, hook the
    ''' popup-hiding handlers, preset the owner filters, then search when an owner Id was given. Any
    ''' exception is logged and stops the remaining steps.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        ' Establezca aquí valores por defecto de los estados de los filtros y parámetros.

        Try
            'Comprobaciones para mostrar los botones en función de si estan configurados lso formularios asociados
            If String.IsNullOrEmpty(myConfig.getValue("FormularioPlanificacion").ToString()) Then
                ' The handlers check the same keys again, so a configuration value that is missing
                ' at run time still opens nothing.
                EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonOcupacion)
            End If
            If String.IsNullOrEmpty(myConfig.getValue("FormularioContratosAlquilerAulas").ToString()) Then
                EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonContratosAlquiler)
            End If
            If String.IsNullOrEmpty(myConfig.getValue("FormularioEspecialidades").ToString()) Then
                EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonEspecialidades)
            End If

            ' ResourceManager.GetObject returns Nothing for an unknown name, which would leave the
            ' column without an image.
            uxColumnArchivos.Image = CType(GLOBAL_ResourceManager.GetObject("CarpetaAmarilla16"), Image)
            uxColumnVerDetallePropietarios.Image = CType(GLOBAL_ResourceManager.GetObject("Lupa16"), Image)


            ' The owners grid shown by uxgrd_CellClick hides as soon as it loses focus, so it
            ' behaves like a dropdown popup.
            AddHandler uxgrdDetallesPropietarios.LostFocus, Sub() uxgrdDetallesPropietarios.Visible = False

            ' The files panel hides when the main grid loses focus, unless focus moved into the panel.
            AddHandler uxgrd.LostFocus, Sub()
                                            ' BeginInvoke postpones the check until focus has
                                            ' actually moved. Checked synchronously, ContainsFocus
                                            ' would still be False while focus was on its way into
                                            ' the panel, and the panel would hide itself.
                                            Me.BeginInvoke(New MethodInvoker(Sub()
                                                                                 If Not myPanelArchivosAsignados.ContainsFocus Then
                                                                                     myPanelArchivosAsignados.Visible = False
                                                                                 End If
                                                                             End Sub))
                                        End Sub

            ' Document mode: the owner type is checked and locked, the Id picker is hidden, the
            ' CIF filter is fixed to the value, and the owner combo loads only owners matching
            ' @Documento.
            If String.IsNullOrEmpty(CIF_Propietario) = False Then
                uxfltTipoPropietario.Checked = True
                uxfltTipoPropietario.Enabled = False
                uxfltPropietario.Visible = False

                uxfltCIF_Propietario.Checked = True
                uxfltCIF_Propietario.Enabled = False

                PonerValor(CIF_Propietario, uxfltCIF_Propietario.TextBox)

                uxfltPropietario_Combo.ParametrosSelect.Parametros.Add("@Documento", CIF_Propietario)
                uxfltPropietario_Combo.CargaDatosAhora()
                uxfltPropietario_Combo.Checked = True

            Else
                ' Id mode: the combo is hidden, and the type and owner are preset and locked only
                ' for values above 0.
                uxfltPropietario_Combo.Visible = False

                If Me.IdTipoPropietario > 0 Then
                    uxfltTipoPropietario.Checked = True
                    uxfltTipoPropietario.Valor = Me.IdTipoPropietario
                    uxfltTipoPropietario.Enabled = False
                End If
                If Me.IdPropietario > 0 Then
                    uxfltPropietario.Checked = True
                    ' The display text is read with the picker's current ProcSelect and
                    ' MiembroValor, which uxfltTipoPropietario_SelectedValueChanged fills from the
                    ' owner type. When no row is found, the text is left unchanged but Valor is
                    ' still set.
                    Dim Datos As DataRow = SelectRegistro(uxfltPropietario.ProcSelect, uxfltPropietario.MiembroValor, Me.IdPropietario)
                    If Datos IsNot Nothing Then
                        uxfltPropietario.TextoTextBox = CStr(Datos(uxfltPropietario.MiembroMostrar))
                    End If
                    uxfltPropietario.Valor = Me.IdPropietario
                    uxfltPropietario.Enabled = False
                End If
            End If

            ' Only an owner Id triggers an automatic search. Document mode with IdPropietario 0
            ' waits for the user.
            If Me.IdPropietario > 0 Then
                Me.Busqueda()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

#Region "Botones barra botones"
    ''' <summary>
    ''' Takes the IdAula of the current row (0 when none is selected) and builds the form named by
    ''' "FormularioPlanificacion" by reflection. It writes IdAula into it through reflection and
    ''' shows it as an MDI child of the main form. The target type must expose a writable IdAula
    ''' property; otherwise GetProperty returns Nothing and the resulting exception is logged.
    ''' </summary>
    Private Sub Ocupacion(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim IdAula As Integer = 0
            Dim myRow As DataRow = CogeRegistroActual(uxgrd)

            If myRow IsNot Nothing Then
                IdAula = myRow(uxColumnIdAula.DataPropertyName)
            End If
            If String.IsNullOrEmpty(myConfig.getValue("FormularioPlanificacion").ToString()) = False Then

                Dim UbicacionModulo As String = myConfig.getValue("FormularioPlanificacion").ToString()
                Dim myObjectToCreate As Object = Nothing
                Dim MyType As Type = Nothing
                Dim myAssembly As System.Reflection.Assembly = Nothing
                ' The assembly name is everything before the last dot, and the whole string is
                ' passed as the type name. For "A.B.Form", InStrRev gives 4 and Mid(…, 1, 3) gives
                ' "A.B". A string with no dot uses the entry assembly.
                Dim PuntoRev As Integer = InStrRev(UbicacionModulo, ".")
                If PuntoRev > 0 Then
                    myAssembly = System.Reflection.Assembly.Load(Mid(UbicacionModulo, 1, PuntoRev - 1))
                Else
                    myAssembly = System.Reflection.Assembly.GetEntryAssembly()
                End If

                CogerObjetosParaInvocacion(myAssembly, myObjectToCreate, MyType, UbicacionModulo, Nothing)

                ' The two TryCasts decide how the form is shown. The first base type is tried
                ' first, and an object of neither type is given its IdAula but never shown.
                Dim myForm20 As GalvaraFormBusqueda20 = TryCast(myObjectToCreate, GalvaraFormBusqueda20)
                Dim myForm As GalvaraFormBusqueda = TryCast(myObjectToCreate, GalvaraFormBusqueda)

                MyType.GetProperty("IdAula").SetValue(myObjectToCreate, IdAula, Nothing)

                If myForm20 IsNot Nothing Then
                    myForm20.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    myForm20.Show()
                ElseIf myForm IsNot Nothing Then
                    myForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    myForm.Show()
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[Ocupacion]")
        End Try

    End Sub

    ''' <summary>
    ''' Requires a selected row and shows the other-occupancies form for its "IdAula" column, read
    ''' by name rather than through uxColumnIdAula.
    ''' </summary>
    Private Sub OtrasOcupaciones(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim myRow As DataRow = CogeRegistroActual(uxgrd)

            If myRow Is Nothing Then
                MsgBox("Atención. Seleccione un registro de aula.", MsgBoxStyle.Information, "Otras ocupaciones de aulas")
                Exit Sub
            End If
            Dim otrasOc As New AulasOtrasOcupacionesForm
            otrasOc.IdAula = CInt(myRow("IdAula"))
            otrasOc.MdiParent = GLOBAL_FormularioPrincipalInstancia
            otrasOc.Show()
            ' This only drops the local reference; the form that was shown stays open.
            otrasOc = Nothing
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[OtrasOcupaciones]")
        End Try

    End Sub


    ''' <summary>
    ''' Same reflection flow as Ocupacion, driven by the key "FormularioContratosAlquilerAulas".
    ''' IdAula is 0 when no row is selected.
    ''' </summary>
    Private Sub ContratosAlquiler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim IdAula As Integer = 0
            Dim myRow As DataRow = CogeRegistroActual(uxgrd)

            If myRow IsNot Nothing Then
                IdAula = myRow(uxColumnIdAula.DataPropertyName)
            End If
            If String.IsNullOrEmpty(myConfig.getValue("FormularioContratosAlquilerAulas").ToString()) = False Then

                Dim UbicacionMODULO As String = myConfig.getValue("FormularioContratosAlquilerAulas").ToString()
                Dim myObjectToCreate As Object = Nothing
                Dim MyType As Type = Nothing
                Dim myAssembly As System.Reflection.Assembly = Nothing
                Dim PuntoRev As Integer = InStrRev(UbicacionMODULO, ".")
                If PuntoRev > 0 Then
                    myAssembly = System.Reflection.Assembly.Load(Mid(UbicacionMODULO, 1, PuntoRev - 1))
                Else
                    myAssembly = System.Reflection.Assembly.GetEntryAssembly()
                End If

                CogerObjetosParaInvocacion(myAssembly, myObjectToCreate, MyType, UbicacionMODULO, Nothing)

                Dim myForm20 As GalvaraFormBusqueda20 = TryCast(myObjectToCreate, GalvaraFormBusqueda20)
                Dim myForm As GalvaraFormBusqueda = TryCast(myObjectToCreate, GalvaraFormBusqueda)
                MyType.GetProperty("IdAula").SetValue(myObjectToCreate, IdAula, Nothing)

                If myForm20 IsNot Nothing Then
                    myForm20.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    myForm20.Show()
                ElseIf myForm IsNot Nothing Then
                    myForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    myForm.Show()
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ContratosAlquiler]")
        End Try

    End Sub

    ''' <summary>
    ''' Same reflection flow as Ocupacion, driven by the key "FormularioEspecialidades".
    ''' </summary>
    Private Sub Especialidades(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim IdAula As Integer = 0
            Dim myRow As DataRow = CogeRegistroActual(uxgrd)

            If myRow IsNot Nothing Then
                IdAula = myRow(uxColumnIdAula.DataPropertyName)
            End If
            If String.IsNullOrEmpty(myConfig.getValue("FormularioEspecialidades").ToString()) = False Then

                Dim UbicacionMODULO As String = myConfig.getValue("FormularioEspecialidades").ToString()
                Dim myObjectToCreate As Object = Nothing
                Dim MyType As Type = Nothing
                Dim myAssembly As System.Reflection.Assembly = Nothing
                Dim PuntoRev As Integer = InStrRev(UbicacionMODULO, ".")
                If PuntoRev > 0 Then
                    myAssembly = System.Reflection.Assembly.Load(Mid(UbicacionMODULO, 1, PuntoRev - 1))
                Else
                    myAssembly = System.Reflection.Assembly.GetEntryAssembly()
                End If

                CogerObjetosParaInvocacion(myAssembly, myObjectToCreate, MyType, UbicacionMODULO, Nothing)

                Dim myForm20 As GalvaraFormBusqueda20 = TryCast(myObjectToCreate, GalvaraFormBusqueda20)
                Dim myForm As GalvaraFormBusqueda = TryCast(myObjectToCreate, GalvaraFormBusqueda)
                MyType.GetProperty("IdAula").SetValue(myObjectToCreate, IdAula, Nothing)

                If myForm20 IsNot Nothing Then
                    myForm20.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    myForm20.Show()
                ElseIf myForm IsNot Nothing Then
                    myForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    myForm.Show()
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[Especialidades]")
        End Try
    End Sub

#End Region

#Region "Filtros"
    ''' <summary>
    ''' The owner picker is enabled only while an owner type is checked. Any toggle unchecks the
    ''' owner, so an owner filter never outlives its type.
    ''' </summary>
    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        uxfltPropietario.Checked = False
    End Sub

    ''' <summary>
    ''' Clears the chosen owner, then loads the metadata of the selected owner type: the filter
    ''' parameter, the value and display columns, the select procedure and the selection form. When
    ''' no row comes back, only ProcSelect and sFormulario are cleared, which turns the picker
    ''' button into a no-op.
    ''' </summary>
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0

            Dim myData As DataRow
            myData = Datos.SelectRegistro("up_au_AulasTiposPropietario_Select", "@IdTipoPropietario", uxfltTipoPropietario.Valor)

            If myData IsNot Nothing Then
                uxfltPropietario.NombreParametroFiltrado = CStr(myData("ParametroBuscar"))
                uxfltPropietario.MiembroValor = CStr(myData("RegistroId"))
                uxfltPropietario.MiembroMostrar = CStr(myData("RegistroMostrar"))
                uxfltPropietario.ProcSelect = CStr(myData("ProcedimientoSelect"))
                sFormulario = CStr(myData("Formulario"))
            Else
                uxfltPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_SelectedValueChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Splits sFormulario at its last dot into an assembly name and a type name; unlike Ocupacion,
    ''' only the part after the dot is passed on. For "Mod.X.ClientesForm" (length 18, dot at 6),
    ''' the assembly is Mid(1, 5) = "Mod.X" and the name is Mid(7, 12) = "ClientesForm". The form
    ''' opens modally in selection mode, its selected name and Id are copied into the picker, and
    ''' the form is disposed.
    ''' </summary>
    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        Try
            If CStr(Datos.IsNullOrNothing(sFormulario, "")) <> "" Then
                Dim MyObjectToCreate As Object = Nothing
                Dim MyType As Type = Nothing
                Dim MyAssembly As System.Reflection.Assembly
                Dim NombreMetodo As String
                Dim UltimoPunto As Integer
                UltimoPunto = InStrRev(Me.sFormulario, ".")
                If UltimoPunto > 0 Then
                    Dim Assembly As String = Mid(Me.sFormulario, 1, UltimoPunto - 1)
                    NombreMetodo = Mid(Me.sFormulario, UltimoPunto + 1, sFormulario.Length - UltimoPunto)
                    MyAssembly = System.Reflection.Assembly.Load(Assembly)
                Else
                    NombreMetodo = Me.sFormulario
                    MyAssembly = System.Reflection.Assembly.GetEntryAssembly()
                End If

                CogerObjetosParaInvocacion(MyAssembly, MyObjectToCreate, MyType, NombreMetodo, Nothing)

                Dim myForm20 As GalvaraFormBusqueda20 = TryCast(MyObjectToCreate, GalvaraFormBusqueda20)
                Dim myForm As GalvaraFormBusqueda = TryCast(MyObjectToCreate, GalvaraFormBusqueda)

                If myForm20 IsNot Nothing Then
                    myForm20.ModoSeleccion = True
                    myForm20.ShowDialog()
                    uxfltPropietario.TextoTextBox = myForm20.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = myForm20.IdRegistroSeleccionado
                    myForm20.Dispose()
                Else
                    myForm.ModoSeleccion = True
                    myForm.ShowDialog()
                    uxfltPropietario.TextoTextBox = myForm.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = myForm.IdRegistroSeleccionado
                    myForm.Dispose()
                End If

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltPropietario_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the files panel on every click, then acts only on the owners-detail column or the
    ''' files column. Clicks on other columns just leave the panel hidden.
    ''' </summary>
    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Try
            Dim drResultado As DataRow
            drResultado = CogeRegistroActual(uxgrd)

            myPanelArchivosAsignados.Visible = False

            Select Case e.ColumnIndex
                Case uxColumnVerDetallePropietarios.Index
                    With uxgrdDetallesPropietarios
                        .AutoGenerateColumns = False
                        ' The owners of the clicked classroom are loaded fresh on each click.
                        ' Focus moves into the popup so the LostFocus handler from
                        ' PostInicializacion can hide it later.
                        .DataSource = Recursos.Comun.Datos.Select("up_au_Aulas_Propietarios_Select", "@IdAula", drResultado(uxColumnIdAula.DataPropertyName))
                        .Visible = True
                        .BorderStyle = BorderStyle.FixedSingle
                        ' The popup is placed to the right of the cell and one row below it. For a
                        ' cell at (200, 40), the grid at (10, 60), a column width of 24 and a row
                        ' height of 22, it lands at (234, 122).
                        .Location = New Point(uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.X + uxgrd.Left + uxColumnVerDetallePropietarios.Width, uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.Y + uxgrd.Top + uxgrd.RowTemplate.Height)
                        .Focus()
                    End With
                Case uxColumnArchivos.Index
                    ' A files form that is already hidden is closed and released before the panel
                    ' is filled again.
                    If myPanelArchivosAsignados.ArchivosForm IsNot Nothing AndAlso myPanelArchivosAsignados.ArchivosForm.Visible = False Then
                        myPanelArchivosAsignados.ArchivosForm.Close()
                        myPanelArchivosAsignados.ArchivosForm = Nothing
                    End If

                    myPanelArchivosAsignados.VerArbolConsulta = myInformacionArchivos.VerArbolConsulta
                    myPanelArchivosAsignados.ProcSelectArbolConsulta = myInformacionArchivos.ProcSelectArbolConsulta

                    ' The panel is added to Controls only once, so repeated clicks do not add it
                    ' twice.
                    If Me.Controls.Contains(myPanelArchivosAsignados) = False Then
                        Me.Controls.Add(myPanelArchivosAsignados)
                    End If

                    myPanelArchivosAsignados.Show()

                    myPanelArchivosAsignados.IdTipoPropietario = myInformacionArchivos.IdTipoPropietario
                    myPanelArchivosAsignados.Delegado = myInformacionArchivos.Delegado


                    ' The Ids are taken from every row of myDataGridView and joined with ",". The
                    ' column used is NombreIdRegistro unless myInformacionArchivos names another
                    ' one; the same fallback applies to the name list below.
                    If String.IsNullOrEmpty(myInformacionArchivos.NombreValorModuloArchivos) Then
                        myPanelArchivosAsignados.CadenaIdsPropietarios = ControlUX.CreaListaEnteros(myDataGridView, Me.NombreIdRegistro, ",", True)
                    Else
                        myPanelArchivosAsignados.CadenaIdsPropietarios = ControlUX.CreaListaEnteros(myDataGridView, myInformacionArchivos.NombreValorModuloArchivos, ",", True)
                    End If

                    If String.IsNullOrEmpty(myInformacionArchivos.NombreMostrarModuloArchivos) Then
                        myPanelArchivosAsignados.CadenaNombresPropietarios = ControlUX.CreaListaEnteros(myDataGridView, Me.NombreMostrarModoSeleccion, ",", True)
                    Else
                        myPanelArchivosAsignados.CadenaNombresPropietarios = ControlUX.CreaListaEnteros(myDataGridView, myInformacionArchivos.NombreMostrarModuloArchivos, ",", True)
                    End If

                    myPanelArchivosAsignados.ListaPropiedadesArchivosForm = myInformacionArchivos.ListaPropiedadesArchivoForm
                    myPanelArchivosAsignados.AltoGrids = myInformacionArchivos.AltoGrids
                    myPanelArchivosAsignados.FormularioBusqueda = Me


                    ' Placed to the right of the cell and three row heights below it, then brought
                    ' to the front so the grid does not cover it.
                    myPanelArchivosAsignados.Location = New Point(uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location.X + uxgrd.Left + uxColumnArchivos.Width, uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location.Y + uxgrd.Top + uxgrd.RowTemplate.Height * 3)
                    myPanelArchivosAsignados.BringToFront()
            End Select


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellClick]")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The base parameters are added first. Each upper bound is added only while its "Desde" filter
    ''' is checked, and an unset Valor is sent as 0.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
        ' Aquí especifique la información a extraer de los filtros de búsqueda.

        MyBase.CogeInformacionFiltros(parametros, cadenaFiltrado)

        If uxfltNumeroAlumnosDesde.Checked = True Then
            parametros.Add("@NumeroAlumnosHasta", Datos.IsNull(uxfltNumeroAlumnosHasta.Valor, 0))
        End If

        If uxfltSuperficieDesde.Checked = True Then
            parametros.Add("@SuperficieHasta", Datos.IsNull(uxfltSuperficieHasta.Valor, 0))
        End If

        ' cadenaFiltrado corresponde con la descripción de los filtros aplicados. Utilicela también en el filtrado de datos, para construir cadenas
    End Sub

    ''' <summary>
    ''' Each call creates a new edit form carrying the owner context, so new and edited records keep
    ''' the same owner as this search.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' Aquí especifique el formulario de modificación que correrá la acción estándar ver, modificar, nuevo.

        Dim frmNew As New AulasModiForm
        frmNew.MdiParent = GLOBAL_FormularioPrincipalInstancia
        frmNew.IdTipoPropietario = Me.IdTipoPropietario
        frmNew.IdPropietario = Me.IdPropietario
        frmNew.CIF_Propietario = CIF_Propietario

        Return frmNew
    End Function

    ''' <summary>
    ''' Returns True to go ahead with the deletion. It asks for confirmation only when the classroom
    ''' has more than one owner row (for example, with 2 owners a Yes/No prompt decides the result;
    ''' with 0 or 1 there is no prompt). With no selection, after an error, or without a prompt, it
    ''' returns True.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Añada si es necesario, o en determinados formularios, comprobaciones adicionales a la acción de eliminar.
        Dim ResultadoEliminar As Boolean = True

        Try
            Dim MyRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)
            If MyRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
                Return ResultadoEliminar
            End If
            Dim dtDatos As DataTable = Recursos.Comun.Datos.Select("up_au_Aulas_Propietarios_Select", "@IdAula", MyRow.Item(Me.NombreIdRegistro))
            If (dtDatos IsNot Nothing) Then
                If (dtDatos.Rows.Count > 1) Then
                    ResultadoEliminar = (MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes)
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ComprobacionEliminar]")
        End Try


        Return ResultadoEliminar
    End Function

#Region " Manejadores Controles "

    ''' <summary>
    ''' The "Hasta" box is visible only while its "Desde" filter is checked, which matches when
    ''' CogeInformacionFiltros reads it.
    ''' </summary>
    Private Sub uxfltNumeroAlumnosDesde_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltNumeroAlumnosDesde.CheckedChanged
        uxfltNumeroAlumnosHasta.Visible = uxfltNumeroAlumnosDesde.Checked
    End Sub

    Private Sub uxfltSuperficieDesde_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSuperficieDesde.CheckedChanged
        uxfltSuperficieHasta.Visible = uxfltSuperficieDesde.Checked
    End Sub


#End Region

End Class
