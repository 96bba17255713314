' Edits the filter values attached to a print-origin report. A grid backed by an in-memory
' DataTable collects rows holding filter, report, value id and value name, and the base form's
' save step sends them through GestorEnlaces. Picking an origin reloads the filter and report
' combos. Picking a filter row uses its Formulario column to decide whether values come from a
' plain combo or from a finder control that opens a search form built by reflection. Ids chosen in
' that search form are joined into a comma list in sRegistrosValorSeleccionados, which the add
' step expands into grid rows, skipping duplicates.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.WindowsAPI

Public Class InformesFiltrosModiForm

#Region "Variables"
    ''' <summary>
    ''' Backing table of the grid; rows added here stay pending until GuardarOtrosDatos, so
    ''' PostInicializacion must fill it before any add or save.
    ''' </summary>
    Private myTablaValores As DataTable
    ''' <summary>
    ''' Comma-separated ids from a multi-select search; while empty, GuardarDatosLinea falls back to
    ''' the single value of whichever value control is visible.
    ''' </summary>
    Private sRegistrosValorSeleccionados As String = String.Empty
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Read by PostInicializacion, so a caller must set it before initialisation; zero or less
    ''' leaves the origin combo free.
    ''' </summary>
    Private _IdOrigenImpresion As Integer
    Public Property IdOrigenImpresion() As Integer
        Get
            Return _IdOrigenImpresion
        End Get
        Set(ByVal value As Integer)
            _IdOrigenImpresion = value
        End Set
    End Property
    ''' <summary>
    ''' Preselects the report combo for a new record and, together with the origin, scopes the grid
    ''' query for an existing one.
    ''' </summary>
    Private _IdInformeOrigenImpresion As Integer
    Public Property IdInformeOrigenImpresion() As Integer
        Get
            Return _IdInformeOrigenImpresion
        End Get
        Set(ByVal value As Integer)
            _IdInformeOrigenImpresion = value
        End Set
    End Property
#End Region

#Region "Metodos Generados"

#End Region

#Region "Metodos Auxiliares"
    ''' <summary>
    ''' A new record (Id 0) applies the caller's presets and loads the filter table with origin 0.
    ''' An existing record loads the rows for both ids. Either way, the result becomes the grid's
    ''' source.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            If Id = 0 Then
                If IdOrigenImpresion > 0 Then
                    ' Locks an origin fixed by the caller; it is the origin's value change that
                    ' reloads the filter and report lists.
                    uxcmbOrigenImpresion.Enabled = False
                    PonerValor(IdOrigenImpresion, uxcmbOrigenImpresion)

                End If
                If IdInformeOrigenImpresion > 0 Then
                    PonerValor(IdInformeOrigenImpresion, uxcmbInforme)
                End If

                myTablaValores = Recursos.Comun.Datos.Select("up_in_Informes_OrigenesImpresion_Filtros_Select", "@IdOrigenImpresion", 0)

            Else
                myTablaValores = Recursos.Comun.Datos.Select("up_in_Informes_OrigenesImpresion_Filtros_Select", "@IdOrigenImpresion", IdOrigenImpresion, "@IdInformeOrigenImpresion", IdInformeOrigenImpresion)

            End If
            CargaGrid(myTablaValores, uxgrd)
        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub
    Private Sub uxcmbOrigenImpresion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbOrigenImpresion.SelectedValueChanged
        Try
            uxcmbFiltro.ParametrosSelect.Parametros.Clear()
            uxcmbFiltro.ParametrosSelect.Parametros.Add("@IdOrigenImpresion", uxcmbOrigenImpresion.Valor)
            uxcmbFiltro.AutoCargarDatos = True
            uxcmbFiltro.CargaDatosAhora()

            uxcmbInforme.ParametrosSelect.Parametros.Clear()
            uxcmbInforme.ParametrosSelect.Parametros.Add("@IdOrigenImpresion", uxcmbOrigenImpresion.Valor)
            uxcmbInforme.AutoCargarDatos = True
            uxcmbInforme.CargaDatosAhora()

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbOrigenImpresion_SelectedValueChanged]")
        End Try
    End Sub
    ''' <summary>
    ''' The filter row carries the select procedure, the id and name columns and an optional fixed
    ''' parameter. Only one value control is left visible, and ValidacionLinea and GuardarDatosLinea
    ''' rely on that visibility to know which one to read.
    ''' </summary>
    Private Sub uxcmbFiltro_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbFiltro.SelectedValueChanged
        Try
            Dim myRowFiltro As DataRow = CogeRegistroActual(uxcmbFiltro.ComboBox)
            If myRowFiltro IsNot Nothing Then
                'Para identificar que tipo de consulta cargaremos (combobox con los datos seleccionados o los mostramos dentro de una relacion)
                If String.IsNullOrEmpty(myRowFiltro("Formulario").ToString) Then
                    uxcmbValores.ProcSelect = myRowFiltro("ProcedimientoSelect").ToString
                    uxcmbValores.MiembroValor = myRowFiltro("RegistroId").ToString
                    uxcmbValores.MiembroMostrar = myRowFiltro("RegistroNombre").ToString
                    uxcmbValores.ParametrosSelect.Parametros.Clear()
                    ' The fixed parameter is added only when it has a name and a numeric value;
                    ' for example "5" is passed, while a blank or text value is dropped without
                    ' warning.
                    If Not String.IsNullOrEmpty(myRowFiltro("ParametroFiltrado").ToString) Then
                        If (IsNumeric(myRowFiltro("ParametroFiltradoValor"))) Then
                            uxcmbValores.ParametrosSelect.Parametros.Add(myRowFiltro("ParametroFiltrado").ToString, myRowFiltro("ParametroFiltradoValor").ToString)
                        End If

                    End If
                    uxcmbValores.AutoCargarDatos = True
                    uxcmbValores.CargaDatosAhora()
                    uxcmbValores.Visible = True
                    uxfndValores.Visible = False

                Else
                    ' This finder branch mirrors the combo branch but also sets
                    ' NombreParametroFiltrado from ParametroBuscar, and it loads with CargaDatos
                    ' instead of the auto-load pair.
                    uxfndValores.ProcSelect = myRowFiltro("ProcedimientoSelect").ToString
                    uxfndValores.MiembroValor = myRowFiltro("RegistroId").ToString
                    uxfndValores.MiembroMostrar = myRowFiltro("RegistroNombre").ToString
                    uxfndValores.NombreParametroFiltrado = myRowFiltro("ParametroBuscar").ToString
                    uxfndValores.ParametrosSelect.Parametros.Clear()

                    If Not String.IsNullOrEmpty(myRowFiltro("ParametroFiltrado").ToString) Then
                        If (IsNumeric(myRowFiltro("ParametroFiltradoValor"))) Then
                            uxfndValores.ParametrosSelect.Parametros.Add(myRowFiltro("ParametroFiltrado").ToString, myRowFiltro("ParametroFiltradoValor").ToString)
                        End If

                    End If
                    uxfndValores.CargaDatos()
                    uxcmbValores.Visible = False
                    uxfndValores.Visible = True
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbFiltro_SelectedValueChanged]")
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the finder's query from the current filter row before every reload, so the finder
    ''' always queries with the filter selected now.
    ''' </summary>
    Private Sub uxfndValores_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndValores.DatosNecesitados
        Try
            Dim myRowFiltro As DataRow = CogeRegistroActual(uxcmbFiltro.ComboBox)
            If myRowFiltro IsNot Nothing Then

                uxfndValores.ProcSelect = myRowFiltro("ProcedimientoSelect").ToString
                uxfndValores.MiembroValor = myRowFiltro("RegistroId").ToString
                uxfndValores.MiembroMostrar = myRowFiltro("RegistroNombre").ToString
                uxfndValores.NombreParametroFiltrado = myRowFiltro("ParametroBuscar").ToString
                uxfndValores.ParametrosSelect.Parametros.Clear()
                If Not String.IsNullOrEmpty(myRowFiltro("ParametroFiltrado").ToString) Then
                    If (IsNumeric(myRowFiltro("ParametroFiltradoValor"))) Then
                        uxfndValores.ParametrosSelect.Parametros.Add(myRowFiltro("ParametroFiltrado").ToString, myRowFiltro("ParametroFiltradoValor").ToString)
                    End If

                End If
                uxfndValores.CargaDatos()
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxfndValores_DatosNecesitados]")
        End Try
    End Sub
    ''' <summary>
    ''' Maps table columns to procedure parameters, with the True flag only on the
    ''' IdInformeOrigenImpresionFiltro pair, then runs Actualiza on the table. Errors are logged and
    ''' not rethrown, so the caller's save carries on.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            Dim myGestor As New GestorEnlaces(myTablaValores)
            With myGestor
                .ProcedimientoInsert = "up_in_Informes_OrigenesImpresion_Filtros_Insert"
                .ProcedimientoUpdate = "up_in_Informes_OrigenesImpresion_Filtros_Update"
                .ProcedimientoDelete = "up_in_Informes_OrigenesImpresion_Filtros_Delete"
                .Add("IdInformeOrigenImpresionFiltro", "@IdInformeOrigenImpresionFiltro", True)
                .Add("IdInformeOrigenImpresion", "@IdInformeOrigenImpresion")
                .Add("IdOrigenImpresionFiltro", "@IdOrigenImpresionFiltro")
                .Add("ValorId", "@ValorId")
                .Add("ValorNombre", "@ValorNombre")
                .Actualiza()
            End With
        Catch ex As Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try

    End Sub
    ''' <summary>
    ''' Also called with Nothing arguments from uxfndValores_AsignacionCompletada. A failed
    ''' validation leaves the selection list intact; a successful add clears it through
    ''' RestablecerDatosLinea.
    ''' </summary>
    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            If Not ValidacionLinea() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            GuardarDatosLinea()

            RestablecerDatosLinea()
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub
    ''' <summary>
    ''' Needs a selected grid row and an explicit Yes before EliminarRegistro touches the grid.
    ''' </summary>
    Private Sub uxbtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            Dim row As DataRow = CogeRegistroActual(uxgrd)
            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            Else
                If MsgBox("¿Confirma la eliminación del registro seleccionado?.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención") = MsgBoxResult.Yes Then
                    EliminarRegistro(uxgrd)

                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub
#End Region

#Region "Metodos Auxiliares"

    ''' <summary>
    ''' Loads the rows already stored for this filter and report, then runs the filter's own select
    ''' procedure with its ParametroCadenaIds parameter set to the id list. That returns one row per
    ''' chosen value. For example, with the list "3,7", 3 already stored and nothing pending, only 7
    ''' is added.
    ''' </summary>
    Private Sub GuardarDatosLinea()
        Try
            If String.IsNullOrEmpty(sRegistrosValorSeleccionados) Then
                ' IIf evaluates both branches but keeps the finder's value when the finder is
                ' visible, otherwise the combo's.
                sRegistrosValorSeleccionados = IIf(uxfndValores.Visible, uxfndValores.Valor, uxcmbValores.Valor)
            End If
            Dim myParametros As New GestorParametros
            myParametros.Add("@IdOrigenImpresionFiltro", uxcmbFiltro.Valor)
            myParametros.Add("@IdInformeOrigenImpresion", uxcmbInforme.Valor)

            Dim myTablaExistentes As DataTable = Recursos.Comun.Datos.Select("up_in_Informes_OrigenesImpresion_Filtros_Select", myParametros)
            Dim myDataRowFiltro As DataRow = CogeRegistroActual(uxcmbFiltro.ComboBox)

            'Valores en grid
            For Each RowSeleccionado As DataRow In Recursos.Comun.Datos.Select(myDataRowFiltro("ProcedimientoSelect").ToString, myDataRowFiltro("ParametroCadenaIds").ToString, sRegistrosValorSeleccionados).Rows
                ' The stored table is already limited to this filter and report, so matching on
                ' ValorId alone is enough there. The pending table holds every filter, so the
                ' second check also matches filter and report.
                If myTablaExistentes.Select("ValorId = " & RowSeleccionado(myDataRowFiltro("RegistroId").ToString).ToString).Length = 0 Then
                    If myTablaValores.Select("IdOrigenImpresionFiltro=" & uxcmbFiltro.Valor.ToString & " AND IdInformeOrigenImpresion = " & uxcmbInforme.Valor.ToString & " AND ValorId = " & RowSeleccionado(myDataRowFiltro("RegistroId").ToString).ToString).Length = 0 Then
                        Dim rowNueva As DataRow = myTablaValores.NewRow
                        ' Both ids and display texts are stored so the new grid row shows names
                        ' straight away; the texts come from the combos' current text.
                        rowNueva(uxColumnIdInformeOrigenImpresion.DataPropertyName) = uxcmbInforme.Valor
                        rowNueva(uxColumnIdOrigenImpresionFiltro.DataPropertyName) = uxcmbFiltro.Valor
                        rowNueva(uxColumnInforme.DataPropertyName) = uxcmbInforme.ComboBox.Text
                        rowNueva(uxColumnOrigenImpresionFiltro.DataPropertyName) = uxcmbFiltro.ComboBox.Text
                        rowNueva(uxColumnValorId.DataPropertyName) = RowSeleccionado(myDataRowFiltro("RegistroId").ToString).ToString
                        rowNueva(uxColumnValorNombre.DataPropertyName) = RowSeleccionado(myDataRowFiltro("RegistroNombre").ToString).ToString
                        myTablaValores.Rows.Add(rowNueva)
                    End If
                End If
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try
    End Sub
    ''' <summary>
    ''' Each check either sets or clears its error icon, so stale marks disappear. A value passes
    ''' only when it is above 0, and null counts as 0. The value checks apply only to the visible
    ''' control.
    ''' </summary>
    Private Function ValidacionLinea() As Boolean
        Try
            Dim bEsValida As Boolean = True
            ' Filter and report failures accumulate in bEsValida so both icons can show at once.
            If (uxcmbFiltro.ValorNullableOfInteger.GetValueOrDefault() > 0) = False Then
                uxErrorProvider.SetError(uxcmbFiltro, "Por favor, selecciona un filtro.")
                bEsValida = False
            Else
                uxErrorProvider.SetError(uxcmbFiltro, String.Empty)
            End If
            If (uxcmbInforme.ValorNullableOfInteger.GetValueOrDefault() > 0) = False Then
                uxErrorProvider.SetError(uxcmbInforme, "Por favor, selecciona un informe.")
                bEsValida = False
            Else
                uxErrorProvider.SetError(uxcmbInforme, String.Empty)
            End If
            ' When the finder is hidden the condition is false, so its error is cleared instead.
            If uxfndValores.Visible AndAlso (uxfndValores.ValorNullableOfInteger.GetValueOrDefault() > 0) = False Then
                uxErrorProvider.SetError(uxfndValores, "Por favor, selecciona un valor para el filtro.")
                bEsValida = False
            Else
                uxErrorProvider.SetError(uxfndValores, String.Empty)
            End If
            ' Unlike the checks above, a failed combo value returns at once.
            If uxcmbValores.Visible AndAlso (uxcmbValores.ValorNullableOfInteger.GetValueOrDefault() > 0) = False Then
                uxErrorProvider.SetError(uxcmbValores, "Por favor, selecciona un valor para el filtro.")
                Return False
            Else
                uxErrorProvider.SetError(uxcmbValores, String.Empty)
            End If
            Return bEsValida
        Catch ex As Exception
            Log(ex, Me, True, "[ValidacionLinea]")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Clears the finder text and the id list so the next add reads the current single value again.
    ''' </summary>
    Private Sub RestablecerDatosLinea()
        PonerValor("", uxfndValores.TextBox)
        sRegistrosValorSeleccionados = String.Empty
    End Sub
    ''' <summary>
    ''' Formulario may hold an assembly name before its last dot and the form type after it; without
    ''' a dot, the form is taken from the entry assembly.
    ''' </summary>
    Private Sub uxfndValores_ClickBoton(sender As Object, e As System.EventArgs) Handles uxfndValores.ClickBoton
        Dim myRowFiltro As DataRow = CogeRegistroActual(uxcmbFiltro.ComboBox)
        If myRowFiltro IsNot Nothing AndAlso Not String.IsNullOrEmpty(myRowFiltro("Formulario").ToString) Then
            Try

                Dim sNombreTipoFormulario As String = myRowFiltro("Formulario").ToString
                Dim FormularioNuevo As Object = Nothing
                Dim myTipo As Type = Nothing
                Dim sNombreEnsamblado As String
                Dim sNombreFormulario As String
                Dim AssemblyPrincipal As System.Reflection.Assembly

                Dim iPosicion As Integer = InStrRev(sNombreTipoFormulario, ".")
                If iPosicion > 0 Then

                    sNombreEnsamblado = Mid(sNombreTipoFormulario, 1, iPosicion - 1)
                    ' Example: "Lib.Forms.Buscar" has length 16 and its last dot at 10, giving
                    ' assembly Mid(...,1,9) "Lib.Forms" and form Mid(...,11,6) "Buscar".
                    sNombreFormulario = Mid(sNombreTipoFormulario, iPosicion + 1, sNombreTipoFormulario.Length - iPosicion)

                    '' Cargamos el ensamblado
                    AssemblyPrincipal = System.Reflection.Assembly.Load(sNombreEnsamblado)
                Else
                    '' Si no viene el nombre del ensamblado cargamos la ventana por defecto
                    sNombreFormulario = sNombreTipoFormulario
                    '' Cargamos el ensamblado
                    AssemblyPrincipal = System.Reflection.Assembly.GetEntryAssembly

                End If
                ' FormularioNuevo and myTipo are passed in here and relied on to be set for the
                ' casts below.
                CogerObjetosParaInvocacion(AssemblyPrincipal, FormularioNuevo, myTipo, sNombreFormulario, Nothing)

                ' Either search form base type is accepted, with GalvaraFormBusqueda20 checked
                ' first.
                Dim formICF20 As GalvaraFormBusqueda20 = TryCast(FormularioNuevo, GalvaraFormBusqueda20)
                Dim formICF As GalvaraFormBusqueda = TryCast(FormularioNuevo, GalvaraFormBusqueda)

                ' If neither cast succeeds, formICF is Nothing and the finder ends up with no
                ' linked form.
                If formICF20 IsNot Nothing Then
                    uxfndValores.ControlEnlazado = formICF20
                Else
                    uxfndValores.ControlEnlazado = formICF
                End If
            Catch ex As Exception
                Log(ex, Me, True, "[uxfndValores_ClickBoton]")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Joins the id column of the rows picked in the linked search form with commas, then runs the
    ''' add handler directly. This way a multi-selection becomes grid rows in one step. A linked
    ''' control of any other type adds nothing.
    ''' </summary>
    Private Sub uxfndValores_AsignacionCompletada(sender As Object, e As Recursos.LabelBuscar.AsignacionCompletadaEventArgs) Handles uxfndValores.AsignacionCompletada
        Try
            Dim myFormBusq20 As GalvaraFormBusqueda20
            Dim myFormBusq As GalvaraFormBusqueda
            If TypeOf uxfndValores.ControlEnlazado Is GalvaraFormBusqueda20 Then
                myFormBusq20 = TryCast(uxfndValores.ControlEnlazado, GalvaraFormBusqueda20)
                sRegistrosValorSeleccionados = CogeCadenaValores(myFormBusq20.RegistrosSeleccionadosDataTable, myFormBusq20.NombreIdRegistro, ","c)

            ElseIf TypeOf uxfndValores.ControlEnlazado Is GalvaraFormBusqueda Then
                myFormBusq = TryCast(uxfndValores.ControlEnlazado, GalvaraFormBusqueda)
                sRegistrosValorSeleccionados = CogeCadenaValores(myFormBusq.RegistrosSeleccionadosDataTable, myFormBusq.NombreIdRegistro, ","c)

            Else
                Exit Sub

            End If
            uxbtnAñadir_Click(Nothing, Nothing)
        Catch ex As Exception
            Log(ex, Me, True, "[uxfndValores_AsignacionCompletada]")
        End Try
    End Sub


#End Region


End Class
