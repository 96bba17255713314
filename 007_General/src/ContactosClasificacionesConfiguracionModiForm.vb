' Edits which contact classifications are marked as default or hidden for each realizador and
' associated owner type, keeping every change in the inherited myDataTable until GuardarOtrosDatos
' writes it through stored procedures. PostInicializacion loads the classification catalogue and
' its owner-type links, binds the classifications grid and builds a distinct realizador list from
' myDataTable. Choosing an associated type filters the classifications grid, and selecting a
' realizador copies that pair's flags onto the classification rows. Clicks on those flags are
' written back into myDataTable by MarcarPorDefecto and MarcarOculto. A realizador is picked
' through a finder whose data source and search form come from the owner-type configuration row.
' On save, rows with neither flag set are deleted before the remaining changes are sent.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class ContactosClasificacionesConfiguracionModiForm
    Inherits GalvaraFormModi20

    'Variables privadas
    Private sFormulario_Realizador As String
    ''' <summary>
    ''' Classification catalogue shown in uxgrdClasificaciones. Its PorDefecto and Oculto columns
    ''' serve only as a display of the selected realizador's flags and are rewritten on every
    ''' selection change. They are never saved from here.
    ''' </summary>
    Private myTableClasificaciones As DataTable
    ''' <summary>
    ''' Links between classifications and owner types. It lists which classifications a restricted
    ''' classification (ValidoSoloAsociadosIndicados = 1) may appear for.
    ''' </summary>
    Private myTableClasificaciones_TiposPropietarios As DataTable
    ''' <summary>
    ''' Distinct realizadores bound to uxgrdRealizadores. New entries live only here until a flag is
    ''' set for them, so a realizador added without any flag has no row in myDataTable and is not
    ''' saved.
    ''' </summary>
    Private myTableRealizadores As DataTable

    'Propiedades privadas
    Private _IdPropietario_Realizador As Integer

    ''' <summary>
    ''' When above zero, changing the realizador type preloads the finder with this owner id.
    ''' Otherwise the finder starts empty.
    ''' </summary>
    Public Property IdPropietario_Realizador() As Integer
        Get
            Return Me._IdPropietario_Realizador
        End Get
        Set(ByVal value As Integer)
            Me._IdPropietario_Realizador = value
        End Set
    End Property

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return Datos.Select("up_ContactosClasificaciones_Configuracion_Select")
    End Function

    Public Overrides Sub PostInicializacion()
        Try
            ' These two tables must be assigned before the call below, because the associated-type
            ' handler does nothing while myTableClasificaciones is Nothing.
            myTableClasificaciones = Datos.Select("up_ContactosClasificaciones_Select")
            myTableClasificaciones_TiposPropietarios = Datos.Select("up_ContactosClasificaciones_ContactosTiposPropietarios_Select")

            'Carga el grid de clasificaciones de asociado;
            uxgrdClasificaciones.AutoGenerateColumns = False
            uxgrdClasificaciones.DataSource = myTableClasificaciones.DefaultView
            ' Applies the initial row filter for the current associated type and refreshes the
            ' flag columns.
            uxcmbTipoAsociado_SelectedValueChanged(Nothing, Nothing)

            'Carga el grid de realizadores;
            myTableRealizadores = myDataTable.DefaultView.ToTable(True, "IdTipoPropietarioRealizador", "IdPropietarioRealizador", "Realizador")
            uxgrdRealizadores.AutoGenerateColumns = False
            uxgrdRealizadores.DataSource = myTableRealizadores
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Persistence goes through GuardarOtrosDatos, so no bindings are added to the shared enlaces.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        'No se realiza nada;
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            Dim myRow As DataRow()
            'Elimina previamente los registros que no sean los que estan marcados como por defecto o ocultos;
            myRow = myDataTable.Select("ISNULL(PorDefecto,0)=0 AND ISNULL(Oculto,0)=0")
            For Each dRow As DataRow In myRow
                dRow.Delete()
            Next
            Dim enlaces As New Datos.GestorEnlaces(myDataTable)
            enlaces.ProcedimientoInsert = "up_ContactosClasificaciones_Configuracion_Insert"
            enlaces.ProcedimientoUpdate = "up_ContactosClasificaciones_Configuracion_Update"
            enlaces.ProcedimientoDelete = "up_ContactosClasificaciones_Configuracion_Delete"
            ' The third argument marks the configuration id as the row's key column, unlike the
            ' other mappings.
            enlaces.Add("IdContactoClasificacionConfiguracion", "@IdContactoClasificacionConfiguracion", True)
            enlaces.Add("IdContactoClasificacion", "@IdContactoClasificacion")
            enlaces.Add("IdTipoPropietarioAsociado", "@IdTipoPropietarioAsociado")
            enlaces.Add("IdTipoPropietarioRealizador", "@IdTipoPropietarioRealizador")
            enlaces.Add("IdPropietarioRealizador", "@IdPropietarioRealizador")
            enlaces.Add("PorDefecto", "@PorDefecto")
            enlaces.Add("Oculto", "@Oculto")
            ' Every procedure call also receives the global identity id, which is not a column of
            ' the table.
            enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
            enlaces.Actualiza()
            enlaces = Nothing
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

    Private Sub uxcmbTipoPropietarioRealizador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoRealizador.SelectedValueChanged
        Try
            Dim myRow As DataRow
            ' Clears the previous selection first, because an owner id from the old type would not
            ' be valid for the new one.
            uxfndRealizador.TextoTextBox = ""
            uxfndRealizador.Valor = 0
            ' Reads the owner-type configuration row, which supplies the finder's filter
            ' parameter, value and display columns, select procedure and search form name.
            myRow = Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoRealizador.Valor)
            If Not myRow Is Nothing Then
                uxfndRealizador.Texto = myRow("Nombre")
                uxfndRealizador.NombreParametroFiltrado = Datos.IsNullOrNothing(myRow("ParametroBuscar"), "")
                uxfndRealizador.MiembroValor = Datos.IsNullOrNothing(myRow("RegistroId"), "")
                uxfndRealizador.MiembroMostrar = Datos.IsNullOrNothing(myRow("RegistroMostrar"), "")
                uxfndRealizador.ProcSelect = Datos.IsNullOrNothing(myRow("ProcedimientoSelect"), "")
                If IdPropietario_Realizador > 0 Then
                    uxfndRealizador.ParametrosSelect.Parametros.Clear()
                    ' The parameter name is the RegistroId column name, so the preload filters the
                    ' select procedure by that key column.
                    uxfndRealizador.ParametrosSelect.Parametros.Add(myRow("RegistroId"), IdPropietario_Realizador)
                    uxfndRealizador.CargaDatos()
                End If

                ' Kept for the finder button, which builds the search form from this name.
                sFormulario_Realizador = Datos.IsNullOrNothing(myRow("Formulario"), "")
            Else
                ' No configuration found for the type, so the finder is left without a data
                ' source.
                uxfndRealizador.ProcSelect = String.Empty
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietarioRealizador_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfndPropietarioRealizador_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndRealizador.ClickBoton
        If Datos.IsNullOrNothing(sFormulario_Realizador, "") <> "" Then
            Try
                'Abre el formulario de búsqueda
                Dim intIndice As Integer
                Dim objAssembly As Reflection.Assembly
                Dim busqueda20 As GalvaraFormBusqueda20 = Nothing
                Dim busqueda As GalvaraFormBusqueda = Nothing
                Dim obj As Object = Nothing
                Dim tp As Type = Nothing
                Dim nombreAssembly As String
                Dim nombreFormulario As String

                ' The name is split at its last dot into assembly and form. Example: "X.Y.Z" gives
                ' intIndice 4, assembly "X.Y" and form "Z".
                intIndice = InStrRev((sFormulario_Realizador), ".")
                If intIndice > 0 Then
                    nombreAssembly = Mid((sFormulario_Realizador), 1, intIndice - 1)
                    nombreFormulario = Mid((sFormulario_Realizador), intIndice + 1, sFormulario_Realizador.Length - intIndice)
                    objAssembly = Reflection.Assembly.Load(nombreAssembly)
                Else
                    nombreFormulario = sFormulario_Realizador
                    ' A name without a dot is looked up in the entry assembly.
                    objAssembly = Reflection.Assembly.GetEntryAssembly()
                End If

                Comun.WindowsAPI.CogerObjetosParaInvocacion(objAssembly, obj, tp, nombreFormulario, Nothing)
                ' Two search-form base types are supported, and TryCast leaves the non-matching
                ' one as Nothing.
                busqueda20 = TryCast(obj, GalvaraFormBusqueda20)
                busqueda = TryCast(obj, GalvaraFormBusqueda)

                If busqueda20 IsNot Nothing Then
                    busqueda20.ModoSeleccion = True
                    ' The dialog is modal, so the selected name and id are read only after the
                    ' user closes it. The form is then disposed.
                    busqueda20.ShowDialog()
                    uxfndRealizador.TextoTextBox = busqueda20.NombreRegistroSeleccionado
                    uxfndRealizador.Valor = busqueda20.IdRegistroSeleccionado
                    busqueda20.Dispose()
                Else
                    busqueda.ModoSeleccion = True
                    busqueda.ShowDialog()
                    uxfndRealizador.TextoTextBox = busqueda.NombreRegistroSeleccionado
                    uxfndRealizador.Valor = busqueda.IdRegistroSeleccionado
                    busqueda.Dispose()
                End If

            Catch ex As Exception
                Call Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietarioRealizador_ClickBoton]")
            End Try
        End If
    End Sub

    Private Sub uxfndRealizador_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndRealizador.DatosNecesitados
        ' Loads the finder's data on demand with its current procedure and parameters.
        uxfndRealizador.CargaDatos()
    End Sub

    Private Sub uxbtnAñadirRealizador_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadirRealizador.Click
        Try
            'Realiza la validación del registro seleccionado;
            If Not ValidarTipoPropietario() Then Exit Sub
            'Añade el registro a la tabla en memoria;
            Dim myRow As DataRow
            myRow = myTableRealizadores.NewRow
            myRow("IdTipoPropietarioRealizador") = uxcmbTipoRealizador.Valor
            ' Only the finder's value and text are copied, so the row shows the name that was
            ' displayed when it was added.
            myRow("IdPropietarioRealizador") = uxfndRealizador.Valor
            myRow("Realizador") = uxfndRealizador.TextoTextBox
            myTableRealizadores.Rows.Add(myRow)
            ' Clearing the finder prevents the same realizador from being added twice by a double
            ' click.
            uxfndRealizador.BorrarValor()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[uxbtnAñadirRealizador_Click]")
        End Try
    End Sub

    Private Sub uxbtnEliminarRealizador_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarRealizador.Click
        Try
            Dim row As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdRealizadores)
            If row Is Nothing Then
                MsgBox("Debe seleccionar un realizador.", MsgBoxStyle.Information, "Eliminar realizador")
                Exit Sub
            End If
            Dim myRow As DataRow()
            'Realiza el borrado en las tablas en memorias;
            myRow = myDataTable.Select("IdTipoPropietarioRealizador=" & row("IdTipoPropietarioRealizador").ToString & " AND IdPropietarioRealizador=" & row("IdPropietarioRealizador").ToString)
            For Each dRow As DataRow In myRow
                dRow.Delete()
            Next
            Recursos.Comun.ControlUX.EliminarRegistro(uxgrdRealizadores)
            uxfndRealizador.BorrarValor()
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[uxbtnEliminarRealizador_Click]")
        End Try
    End Sub

    Private Sub uxgrdRealizadores_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdRealizadores.SelectionChanged
        Try
            'Se desmarcan las clasificaciones;
            For Each rows As DataRow In myTableClasificaciones.Rows
                rows("PorDefecto") = DBNull.Value
                rows("Oculto") = DBNull.Value
            Next
            'Selecciona las clasificaciones asociadas por defecto al realizador;
            Dim row As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdRealizadores)
            If row Is Nothing Then Exit Sub
            Dim myRow As DataRow()
            Dim myRowSearch As DataRow()
            ' Only rows for the current associated type with at least one flag at 1 are copied. A
            ' null associated type in the data is compared as 0.
            myRow = myDataTable.Select("IdTipoPropietarioRealizador=" & row("IdTipoPropietarioRealizador").ToString & " AND IdPropietarioRealizador=" & row("IdPropietarioRealizador").ToString & " AND ISNULL(IdTipoPropietarioAsociado,0)=" & uxcmbTipoAsociado.ValorNullableOfInteger & " AND (PorDefecto=1 OR Oculto=1)")
            For Each dRow As DataRow In myRow
                ' DataTable.Select ignores the grid's RowFilter, so flags are copied even for
                ' classifications currently hidden by the filter.
                myRowSearch = myTableClasificaciones.Select("IdContactoClasificacion=" & dRow("IdContactoClasificacion").ToString)
                If myRowSearch.Length > 0 Then
                    myRowSearch(0)("PorDefecto") = dRow("PorDefecto")
                    myRowSearch(0)("Oculto") = dRow("Oculto")
                End If
            Next
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[uxgrdRealizadores_SelectionChanged]")
        End Try
    End Sub

    Private Function ValidarTipoPropietario() As Boolean
        Try
            Dim bolRet As Boolean = True
            ' Errors from a previous attempt are cleared, so only the current problems stay
            ' marked.
            uxErrorProvider.Clear()
            'Valida los campos;
            If uxcmbTipoRealizador.ValorNullableOfInteger > 0 = False Then
                uxErrorProvider.SetError(uxcmbTipoRealizador, "Por favor, seleccione el tipo de realizador.")
                bolRet = False
            End If
            If uxfndRealizador.Valor <= 0 Then
                uxErrorProvider.SetError(uxfndRealizador, "Por favor, seleccione un realizador del contacto.")
                bolRet = False
            End If
            'Valida si el tipo ya existe;
            If bolRet = True AndAlso myTableRealizadores.Select("IdTipoPropietarioRealizador=" & uxcmbTipoRealizador.Valor.ToString & " AND IdPropietarioRealizador=" & uxfndRealizador.Valor).Length > 0 Then
                uxErrorProvider.SetError(uxfndRealizador, "El realizador seleccionado ya existe en la tabla.")
                bolRet = False
            End If
            Return bolRet
        Catch ex As Exception
            ' Any exception makes the validation fail, so nothing is added.
            ValidarTipoPropietario = False
            Call ControlErrores.Log(ex, Me, True, "[ValidarTipoPropietario]")
        End Try
    End Function

    Private Sub uxcmbTipoAsociado_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoAsociado.SelectedValueChanged
        Try
            Dim idsClasificaciones As String
            If myTableClasificaciones IsNot Nothing Then
                ' A positive associated type allows restricted classifications that are linked to
                ' that type. Without one, only unrestricted classifications show.
                If uxcmbTipoAsociado.ValorNullableOfInteger > 0 Then
                    Dim dataView As DataView = New DataView(myTableClasificaciones_TiposPropietarios, "IdContactoTipoPropietario = " & uxcmbTipoAsociado.Valor.ToString(), "", DataViewRowState.CurrentRows)
                    ' Builds a comma-separated id list for the IN clause. Example: linked ids 3
                    ' and 7 give "3,7" and the filter "Activo=1 AND
                    ' (ISNULL(ValidoSoloAsociadosIndicados,0) = 0 OR (ValidoSoloAsociadosIndicados
                    ' = 1 AND IdContactoClasificacion IN (3,7)))".
                    idsClasificaciones = Datos.CogeCadenaValores(dataView.ToTable(), "IdContactoClasificacion", ","c)
                    ' With no linked ids, only ")" is appended, which closes the opening
                    ' parenthesis and keeps the filter valid.
                    myTableClasificaciones.DefaultView.RowFilter = "Activo=1 AND (ISNULL(ValidoSoloAsociadosIndicados,0) = 0" & If(Not String.IsNullOrEmpty(idsClasificaciones), " OR (ValidoSoloAsociadosIndicados = 1 AND IdContactoClasificacion IN (" & idsClasificaciones & ")))", ")")
                Else
                    myTableClasificaciones.DefaultView.RowFilter = "Activo=1 AND ISNULL(ValidoSoloAsociadosIndicados,0) = 0"
                End If
                ' Flags depend on the associated type as well as the realizador, so they are
                ' reloaded after each change of type.
                uxgrdRealizadores_SelectionChanged(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[uxcmbTipoAsociado_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxgrdClasificaciones_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdClasificaciones.CellClick
        Dim idContactoClasificacion As Integer
        Try
            ' Header clicks (row -1) are ignored, and so are clicks made with no realizador
            ' selected, since a flag must belong to a realizador.
            If e.RowIndex = -1 Or Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdRealizadores) Is Nothing Then Exit Sub
            ' The grid is bound to DefaultView, so the underlying DataRow is reached through the
            ' DataRowView.
            Dim row As DataRow = DirectCast(DirectCast(uxgrdClasificaciones.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, System.Data.DataRow)
            idContactoClasificacion = row(uxColumnIdContactoClasificacion.DataPropertyName)

            Select Case e.ColumnIndex
                Case uxColumnPorDefecto.Index
                    ' Toggles the flag, with null treated as 0. Examples: null becomes 1, 1
                    ' becomes 0 and 0 becomes 1.
                    row(uxColumnPorDefecto.DataPropertyName) = IIf(Datos.IsNull(row(uxColumnPorDefecto.DataPropertyName), 0) <> 0, 0, 1)
                    'Desmarca el resto de clasificaciones para la fila en la memoria;
                    Dim rows As DataRow()
                    ' Only one classification can be the default, so all others lose PorDefecto in
                    ' the display table, including rows hidden by the filter.
                    rows = myTableClasificaciones.Select("IdContactoClasificacion<>" & idContactoClasificacion)
                    For Each rowSearch As DataRow In rows
                        rowSearch(uxColumnPorDefecto.DataPropertyName) = DBNull.Value
                    Next
                    'Marca el valor en la tabla en memoria;
                    MarcarPorDefecto(idContactoClasificacion, row(uxColumnPorDefecto.DataPropertyName))
                Case uxColumnOculto.Index
                    ' Hidden is not exclusive, so other classifications keep their Oculto value.
                    row(uxColumnOculto.DataPropertyName) = IIf(Datos.IsNull(row(uxColumnOculto.DataPropertyName), 0) <> 0, 0, 1)
                    'Marca el valor en la tabla en memoria;
                    MarcarOculto(idContactoClasificacion, row(uxColumnOculto.DataPropertyName))
            End Select
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[uxgrdClasificaciones_CellClick]")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the default flag for the selected realizador, current associated type and the given
    ''' classification into myDataTable. The display table is already updated by the caller.
    ''' </summary>
    Private Sub MarcarPorDefecto(ByVal idContactoClasificacion As Integer, ByVal porDefecto As Integer)
        Try
            'Carga la fila que contiene el realizador desde el grid;
            Dim rowRealizador As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdRealizadores)
            Dim row As DataRow()
            'Marca el valor en la tabla en memoria;
            row = myDataTable.Select("IdTipoPropietarioRealizador=" & rowRealizador("IdTipoPropietarioRealizador").ToString & " AND IdPropietarioRealizador=" & rowRealizador("IdPropietarioRealizador").ToString & " AND ISNULL(IdTipoPropietarioAsociado,0)=" & uxcmbTipoAsociado.ValorNullableOfInteger & " AND IdContactoClasificacion=" & idContactoClasificacion)
            If row.Length > 0 Then
                ' An existing row is updated even when the new value is 0. If its Oculto is also
                ' empty, the save then deletes it.
                row(0)("PorDefecto") = porDefecto
            ElseIf porDefecto = 1 Then
                Dim newRow As DataRow
                'Crea un nuevo registro si no existe;
                newRow = myDataTable.NewRow
                ' The key column IdContactoClasificacionConfiguracion is not set here. The row
                ' gets its identity from the insert procedure mapping.
                newRow("IdTipoPropietarioAsociado") = uxcmbTipoAsociado.Valor
                newRow("IdTipoPropietarioRealizador") = rowRealizador("IdTipoPropietarioRealizador")
                newRow("IdPropietarioRealizador") = rowRealizador("IdPropietarioRealizador")
                newRow("IdContactoClasificacion") = idContactoClasificacion
                newRow("PorDefecto") = porDefecto
                myDataTable.Rows.Add(newRow)
            End If
            'Desmarca el resto de clasificaciones para la fila en la memoria; 
            Dim rows As DataRow()
            ' Enforces one default per realizador and associated type in the stored data, to match
            ' the display table. Cleared rows with no Oculto are removed on save.
            rows = myDataTable.Select("IdTipoPropietarioRealizador=" & rowRealizador("IdTipoPropietarioRealizador").ToString & " AND IdPropietarioRealizador=" & rowRealizador("IdPropietarioRealizador").ToString & " AND ISNULL(IdTipoPropietarioAsociado,0)=" & uxcmbTipoAsociado.ValorNullableOfInteger & " AND IdContactoClasificacion<>" & idContactoClasificacion)
            For Each myRow As DataRow In rows
                myRow("PorDefecto") = DBNull.Value
            Next
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[MarcarPorDefecto]")
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup and create-on-set rule as MarcarPorDefecto, but without clearing other
    ''' classifications, because several can be hidden at once.
    ''' </summary>
    Private Sub MarcarOculto(ByVal idContactoClasificacion As Integer, ByVal oculto As Integer)
        Try
            'Carga la fila que contiene el realizador desde el grid;
            Dim rowRealizador As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdRealizadores)
            Dim row As DataRow()
            'Marca el valor en la tabla en memoria;
            row = myDataTable.Select("IdTipoPropietarioRealizador=" & rowRealizador("IdTipoPropietarioRealizador").ToString & " AND IdPropietarioRealizador=" & rowRealizador("IdPropietarioRealizador").ToString & " AND ISNULL(IdTipoPropietarioAsociado,0)=" & uxcmbTipoAsociado.ValorNullableOfInteger & " AND IdContactoClasificacion=" & idContactoClasificacion)
            If row.Length > 0 Then
                row(0)("Oculto") = oculto
            ElseIf oculto = 1 Then
                Dim newRow As DataRow
                'Crea un nuevo registro si no existe;
                newRow = myDataTable.NewRow
                newRow("IdTipoPropietarioAsociado") = uxcmbTipoAsociado.Valor
                newRow("IdTipoPropietarioRealizador") = rowRealizador("IdTipoPropietarioRealizador")
                newRow("IdPropietarioRealizador") = rowRealizador("IdPropietarioRealizador")
                newRow("IdContactoClasificacion") = idContactoClasificacion
                ' PorDefecto stays null on the new row, which the save treats the same as 0.
                newRow("Oculto") = oculto
                myDataTable.Rows.Add(newRow)
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me, True, "[MarcarOculto]")
        End Try
    End Sub

End Class
