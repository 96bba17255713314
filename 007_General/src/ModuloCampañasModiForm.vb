' Edits one campaign and four child lists: integrant states with a colour, assigned personnel with
' an edit-permission flag, "orientado a" owners, and markers. PreInicializacion configures the two
' personnel finders from the shared ModuloCampañasForm.Config, and PostInicializacion loads each
' list into a DataTable field bound to its grid. Add buttons validate the input controls and check
' the DataTable for duplicates before appending a row; delete buttons mark the current row
' deleted, sometimes after querying the database for integrants that use it. All list changes stay
' in memory until GuardarOtrosDatos sends each table through a GestorEnlaces with its insert,
' update and delete procedures. Finder buttons build a search form by reflection from an
' "assembly.class" name and copy back its selected id and name.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class ModuloCampañasModiForm

    ''' <summary>
    ''' Name of the personnel search form, either "Assembly.Class" or a bare class name, read from
    ''' config in PreInicializacion; when it is empty the responsable and personal finder buttons do
    ''' nothing.
    ''' </summary>
    Private sFormulario_Personal As String
    ''' <summary>
    ''' The next four tables are filled in PostInicializacion and bound to their grids. They are
    ''' edited only in memory by the add and delete handlers, and GuardarOtrosDatos writes them
    ''' back.
    ''' </summary>
    Private myDataTableEstados As DataTable
    Private myDataTablePersonal As DataTable
    Private myDataTableOrientadoA As DataTable
    Private myDataTableMarcadores As DataTable

#Region " Metodos "

    ''' <summary>
    ''' Both finders are given the same four config keys, so the responsable and personal pickers
    ''' search the same procedure and show the same id and name columns.
    ''' </summary>
    Public Overrides Sub PreInicializacion()

        Try

            'Muestra el botón 'Integrantes'
            uxbtnIntegrantes.Visible = Id > 0

            ' Config is a shared instance owned by ModuloCampañasForm, so the list and edit forms
            ' read the same personnel settings.
            Dim oConfig As ModuloCampañasForm.Config = ModuloCampañasForm.Config.instance

            'Propiedades de fndResponsable
            With uxfndResponsable
                .ProcSelect = oConfig.getValue("Personal_ProcSelect").ToString
                .MiembroValor = oConfig.getValue("Personal_RegistroId").ToString
                .MiembroMostrar = oConfig.getValue("Personal_RegistroNombre").ToString
                .NombreParametroFiltrado = oConfig.getValue("Personal_ParametroFiltrado").ToString
                .AutoCargarDatos = True
            End With

            With uxfndPersonal
                .ProcSelect = oConfig.getValue("Personal_ProcSelect").ToString
                .MiembroValor = oConfig.getValue("Personal_RegistroId").ToString
                .MiembroMostrar = oConfig.getValue("Personal_RegistroNombre").ToString
                .NombreParametroFiltrado = oConfig.getValue("Personal_ParametroFiltrado").ToString
                .AutoCargarDatos = True
            End With

            'Obtiene formulario de modificación de Personal
            sFormulario_Personal = oConfig.getValue("Personal_Formulario").ToString


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try

    End Sub

    ''' <summary>
    ''' Each query is keyed by the form's NombreId/Id pair. The tables stored in fields are the ones
    ''' GuardarOtrosDatos saves later.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        Try

            ' Carga de datos de estados
            myDataTableEstados = Datos.Select("up_cp_Campañas_EstadosIntegrantes_Select", NombreId, Id)
            ControlUX.CargaGrid(myDataTableEstados, uxgrdEstados)

            ' Pinta colores en grid de estados
            AddHandler Me.Shown, AddressOf PintaGridEstados

            ' Carga de datos de personal
            myDataTablePersonal = Datos.Select("up_cp_Campañas_Personal_Select", NombreId, Id)
            ControlUX.CargaGrid(myDataTablePersonal, uxgrdPersonal)

            ' Carga de datos de orientado a
            myDataTableOrientadoA = Datos.Select("up_cp_CampañasOrientadoA_Select", NombreId, Id)
            ControlUX.CargaGrid(myDataTableOrientadoA, uxgrdOrientadoA)

            ' Carga de datos de marcadores
            myDataTableMarcadores = Datos.Select("up_cp_Campañas_Marcadores_Select", NombreId, Id)
            ControlUX.CargaGrid(myDataTableMarcadores, uxgrdMarcadores)

            ' Carga de tipos
            Dim dt As DataTable = Datos.Select("up_cp_Campañas_Select_TiposPropietarios", NombreId, Id)
            ControlUX.CargaGrid(dt, uxgrdIntegrantes)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

#End Region

#Region " Integrantes "

    ''' <summary>
    ''' Runs only when a personnel form name is configured. It creates that form in selection mode,
    ''' shows it modally and copies the chosen name and id into the responsable finder.
    ''' </summary>
    Private Sub uxfndResponsable_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndResponsable.ClickBoton

        If CStr(Datos.IsNullOrNothing(sFormulario_Personal, "")) <> "" Then

            Try

                Dim iPosicion As Integer
                Dim oAssembly As Reflection.Assembly
                Dim oFormulario As GalvaraFormBusqueda
                Dim oFormularioNew As GalvaraFormBusqueda20
                Dim ControlVariable As Object = Nothing
                Dim ControlTipo As Type = Nothing
                Dim sClase As String
                Dim sAssembly As String

                'Carga Asemblado y formularios (Buscar y Modificar)
                iPosicion = InStrRev(sFormulario_Personal, ".")

                If iPosicion > 0 Then

                    sAssembly = Mid(sFormulario_Personal, 1, iPosicion - 1)
                    sClase = Mid(sFormulario_Personal, iPosicion + 1, sFormulario_Personal.Length - iPosicion)
                    oAssembly = System.Reflection.Assembly.Load(sAssembly)


                Else

                    ' With no dot, the whole string is the class name, and it is looked up in the
                    ' entry assembly.
                    sClase = sFormulario_Personal
                    oAssembly = System.Reflection.Assembly.GetEntryAssembly()

                End If

                ' ControlVariable is passed in as Nothing and is read back afterwards as the
                ' created form instance, which the two casts below then test.
                WindowsAPI.CogerObjetosParaInvocacion(
                oAssembly,
                ControlVariable,
                ControlTipo,
                sClase,
                Nothing)

                ' Both casts are tried. The GalvaraFormBusqueda20 branch is taken whenever that
                ' cast succeeds, and the GalvaraFormBusqueda path is used otherwise.
                oFormularioNew = TryCast(ControlVariable, GalvaraFormBusqueda20)
                oFormulario = TryCast(ControlVariable, GalvaraFormBusqueda)

                'Si es la nueva familia, poner modo selección
                If oFormularioNew IsNot Nothing Then

                    oFormularioNew.ModoSeleccion = True
                    ' ShowDialog blocks until the search form closes, so the selected name and id
                    ' read next reflect the user's choice. A form shown with ShowDialog is not
                    ' disposed on close, which is why Dispose is called explicitly.
                    oFormularioNew.ShowDialog()
                    uxfndResponsable.TextoTextBox = oFormularioNew.NombreRegistroSeleccionado
                    uxfndResponsable.Valor = oFormularioNew.IdRegistroSeleccionado
                    oFormularioNew.Dispose()

                Else

                    oFormulario.ModoSeleccion = True
                    oFormulario.ShowDialog()
                    uxfndResponsable.TextoTextBox = oFormulario.NombreRegistroSeleccionado
                    uxfndResponsable.Valor = oFormulario.IdRegistroSeleccionado
                    oFormulario.Dispose()

                End If

            Catch ex As Exception
                ControlErrores.Log(ex, Me, True, "[uxfndResponsable_ClickBoton]")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Opens the integrants form for this campaign as a non-modal MDI child. Show returns at once,
    ''' and clearing the local variable only drops this reference, not the open form.
    ''' </summary>
    Private Sub uxbtnIntegrantes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnIntegrantes.Click

        Try

            Dim oFormulario As New ModuloCampañasIntegrantesForm
            oFormulario.IdCampaña = Id
            oFormulario.MdiParent = GLOBAL_FormularioPrincipalInstancia
            oFormulario.Show()
            oFormulario = Nothing


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnIntegrantes_Click]")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Only the name is mandatory. Clearing the ErrorProvider text on success removes a message
    ''' left by an earlier failed attempt.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Try

            ValidarDatos = True

            'Validar Nombre
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

        Catch ex As Exception
            ValidarDatos = False
            ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
        End Try

    End Function

    ''' <summary>
    ''' Adds the global identity id to the parameters used to save the main campaign row; the rest
    ''' of the main save is done by the base form.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        'Parametros extra para Guardar de la fila principal
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

#Region " Guardar Otros "

    Public Overrides Sub GuardarOtrosDatos()

        Try

            'Guarda estados de integrantes
            Dim Enlaces As New Datos.GestorEnlaces(myDataTableEstados)
            Enlaces.ProcedimientoInsert = "up_cp_Campañas_EstadosIntegrantes_Insert"
            Enlaces.ProcedimientoUpdate = "up_cp_Campañas_EstadosIntegrantes_Update"
            Enlaces.ProcedimientoDelete = "up_cp_Campañas_EstadosIntegrantes_Delete"
            ' In every block, True is given only on the table's own Id column; the other columns
            ' are mapped without it.
            Enlaces.Add("IdCampañaEstadoIntegrante", "@IdCampañaEstadoIntegrante", True)
            Enlaces.Add("IdTipoEstadoIntegrante", "@IdTipoEstadoIntegrante")
            Enlaces.Add("Color", "@Color")
            Enlaces.ParametrosExtra.Add("@IdCampaña", Id)
            Enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            Enlaces.Actualiza()
            Enlaces = Nothing

            'Guarda personal
            Dim EnlacesPersonal As New Datos.GestorEnlaces(myDataTablePersonal)
            EnlacesPersonal.ProcedimientoInsert = "up_cp_Campañas_Personal_Insert"
            EnlacesPersonal.ProcedimientoUpdate = "up_cp_Campañas_Personal_Update"
            EnlacesPersonal.ProcedimientoDelete = "up_cp_Campañas_Personal_Delete"
            EnlacesPersonal.Add("IdCampañaPersonal", "@IdCampañaPersonal", True)
            EnlacesPersonal.Add("IdPersonal", "@IdPersonal")
            EnlacesPersonal.Add("PermisoEdicion", "@PermisoEdicion")
            EnlacesPersonal.ParametrosExtra.Add("@IdCampaña", Id)
            EnlacesPersonal.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            EnlacesPersonal.Actualiza()
            EnlacesPersonal = Nothing

            'Guarda orientado a
            Dim EnlacesOrientadoA As New Datos.GestorEnlaces(myDataTableOrientadoA)
            EnlacesOrientadoA.ProcedimientoInsert = "up_cp_CampañasOrientadoA_Insert"
            EnlacesOrientadoA.ProcedimientoUpdate = "up_cp_CampañasOrientadoA_Update"
            EnlacesOrientadoA.ProcedimientoDelete = "up_cp_CampañasOrientadoA_Delete"
            EnlacesOrientadoA.Add("IdCampañaOrientadoA", "@IdCampañaOrientadoA", True)
            EnlacesOrientadoA.Add("IdTipoPropietarioOrientadoA", "@IdTipoPropietarioOrientadoA")
            EnlacesOrientadoA.Add("IdPropietario", "@IdPropietario")
            ' The grid's Propietario column is sent under the parameter name @Nombre, so the
            ' column name and the parameter name differ here.
            EnlacesOrientadoA.Add("Propietario", "@Nombre")
            EnlacesOrientadoA.ParametrosExtra.Add("@IdCampaña", Id)
            EnlacesOrientadoA.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            EnlacesOrientadoA.Actualiza()
            EnlacesOrientadoA = Nothing

            'Guarda marcadores
            Dim EnlacesMarcadores As New Datos.GestorEnlaces(myDataTableMarcadores)
            ' The marker block passes only @IdCampaña as an extra parameter. Of the row's columns,
            ' only IdTipoPropietario and IdMarcador are mapped besides the key.
            EnlacesMarcadores.ProcedimientoInsert = "up_cp_Campañas_Marcadores_Insert"
            EnlacesMarcadores.ProcedimientoUpdate = "up_cp_Campañas_Marcadores_Update"
            EnlacesMarcadores.ProcedimientoDelete = "up_cp_Campañas_Marcadores_Delete"
            EnlacesMarcadores.Add("IdCampañaMarcador", "@IdCampañaMarcador", True)
            EnlacesMarcadores.Add("IdTipoPropietario", "@IdTipoPropietario")
            EnlacesMarcadores.Add("IdMarcador", "@IdMarcador")
            EnlacesMarcadores.ParametrosExtra.Add("@IdCampaña", Id)
            EnlacesMarcadores.Actualiza()
            EnlacesMarcadores = Nothing

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region " Estados "

    ''' <summary>
    ''' Validates the state selection, appends the row, and repaints so the grid's colour styling is
    ''' applied again after the new row appears.
    ''' </summary>
    Private Sub uxbtnAñadirEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirEstado.Click

        Try

            If Not ValidacionLineaEstado() Then Cursor = Cursors.Default : Exit Sub

            GuardarDatosLineaEstado()

            PintaGridEstados()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirEstado_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Removes the selected state from the in-memory table. For a saved campaign (Id &gt; 0), it
    ''' first asks the database whether any integrant of this campaign has that state type and
    ''' refuses if one does. A new campaign cannot have integrants yet, so it skips the query.
    ''' </summary>
    Private Sub uxbtnEliminarEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarEstado.Click

        Dim Fila As DataRow

        Try

            Fila = ControlUX.CogeRegistroActual(uxgrdEstados)
            If Fila Is Nothing Then
                MsgBox("Seleccione un estado.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.ApplicationModal, "Atención")
            Else

                'Comprueba si está asignado a algún integrante
                If Id > 0 Then

                    If (Datos.Select("up_cp_CampañasIntegrantes_Select", "@IdCampaña", Id, "@IdTipoEstadoIntegrante", Fila.Item(uxColumnIdTipoEstadoIntegrante.DataPropertyName)).Rows.Count > 0) Then
                        MsgBox("Atención. No se puede eliminar el estado de integrante porque está asignado a algún integrante de la campaña.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.ApplicationModal, "Atención")
                        Exit Sub
                    End If

                End If

                'Elimina el registro
                Fila.Delete()

            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminarEstado_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Returns False if no state is selected or the state is already listed. The duplicate check
    ''' runs only once a state is selected, so the filter always gets a value.
    ''' </summary>
    Private Function ValidacionLineaEstado() As Boolean

        Try

            'Validar Estado
            ValidacionLineaEstado = True

            ' This parses as (value > 0) = False, so an empty selection fails. Nothing becomes 0
            ' through GetValueOrDefault, 0 > 0 is False, and False = False is True, which sets the
            ' error.
            If uxcmbEstadoIntegrante.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxcmbEstadoIntegrante, "Por favor, selecciona un estado.")
                ValidacionLineaEstado = False
            Else
                uxErrorProvider.SetError(uxcmbEstadoIntegrante, String.Empty)
            End If

            ' Validación de filas duplicadas
            If ValidacionLineaEstado Then

                ' DataTable.Select with only a filter searches current rows, so a state deleted
                ' earlier in this session does not count as a duplicate. For value 5, the filter
                ' is "IdTipoEstadoIntegrante=5".
                If myDataTableEstados.Select("IdTipoEstadoIntegrante=" & uxcmbEstadoIntegrante.Valor).Length > 0 Then
                    uxErrorProvider.SetError(uxcmbEstadoIntegrante, "Atención, el valor ya existe en la tabla.")
                    ValidacionLineaEstado = False
                Else
                    uxErrorProvider.SetError(uxcmbEstadoIntegrante, String.Empty)
                End If

            End If

        Catch ex As Exception
            ValidacionLineaEstado = False
            ControlErrores.Log(ex, Me, True, "[ValidacionLineaEstado]")
        End Try

    End Function

    ''' <summary>
    ''' A new state starts with zero integrants and no colour. PintaGridEstados skips a cell without
    ''' a numeric colour until the user picks one.
    ''' </summary>
    Private Sub GuardarDatosLineaEstado()

        Try

            Dim fila As DataRow = myDataTableEstados.NewRow
            fila.Item(uxColumnIdTipoEstadoIntegrante.DataPropertyName) = uxcmbEstadoIntegrante.Valor
            fila.Item(uxColumnEstadoIntegrante.DataPropertyName) = uxcmbEstadoIntegrante.ComboBox.Text
            fila.Item(uxColumnNumIntegrantes.DataPropertyName) = 0
            myDataTableEstados.Rows.Add(fila)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatosLineaEstado]")
        End Try

    End Sub

    ''' <summary>
    ''' Clicking a cell in the colour column (e.RowIndex &gt;= 0 excludes the header) opens a
    ''' ColorDialog. On OK, the colour is stored as a signed ARGB integer, for example opaque red
    ''' gives -65536, and PintaGridEstados turns it back into a Color with FromArgb.
    ''' </summary>
    Private Sub uxgrdEstados_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdEstados.CellClick

        Dim Fila As DataRow

        Try

            Fila = ControlUX.CogeRegistroActual(uxgrdEstados)
            If Not Fila Is Nothing Then

                'Abre el selector de color
                If (e.RowIndex >= 0 AndAlso e.ColumnIndex = uxColumnColor.Index) Then

                    Dim oColorFoco As New ColorDialog

                    If oColorFoco.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Fila.Item(uxColumnIdColor.DataPropertyName) = oColorFoco.Color.ToArgb
                        PintaGridEstados()
                    End If

                    oColorFoco = Nothing

                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdEstados_CellClick]")
        End Try

    End Sub

    ''' <summary>
    ''' Reads the ARGB integer from each row's colour-id cell and paints the visible colour cell.
    ''' Setting SelectionBackColor as well keeps the colour visible while the row is selected. Rows
    ''' whose value is not numeric, such as DBNull, are left unpainted.
    ''' </summary>
    Private Sub PintaGridEstados()

        Try

            'Pinta el grid de estados
            For Each fila As DataGridViewRow In uxgrdEstados.Rows

                If IsNumeric(fila.Cells(uxColumnIdColor.Name).Value) Then

                    fila.Cells(uxColumnColor.Name).Style.BackColor = Color.FromArgb(CInt(fila.Cells(uxColumnIdColor.Name).Value))
                    fila.Cells(uxColumnColor.Name).Style.SelectionBackColor = Color.FromArgb(CInt(fila.Cells(uxColumnIdColor.Name).Value))

                End If

            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PintaGridEstados]")
        End Try

    End Sub

#End Region

#Region " Personal "

    ''' <summary>
    ''' Same reflection-based selection as the responsable finder, but the result goes to the
    ''' personal finder used to add a personnel line.
    ''' </summary>
    Private Sub uxfndPersonal_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPersonal.ClickBoton

        If CStr(Datos.IsNullOrNothing(sFormulario_Personal, "")) <> "" Then

            Try

                Dim iPosicion As Integer
                Dim oAssembly As Reflection.Assembly
                Dim oFormulario As GalvaraFormBusqueda
                Dim oFormularioNew As GalvaraFormBusqueda20
                Dim ControlVariable As Object = Nothing
                Dim ControlTipo As Type = Nothing
                Dim sClase As String
                Dim sAssembly As String

                'Carga Asemblado y formularios (Buscar y Modificar)
                iPosicion = InStrRev(sFormulario_Personal, ".")

                If iPosicion > 0 Then

                    sAssembly = Mid(sFormulario_Personal, 1, iPosicion - 1)
                    sClase = Mid(sFormulario_Personal, iPosicion + 1, sFormulario_Personal.Length - iPosicion)
                    oAssembly = System.Reflection.Assembly.Load(sAssembly)


                Else

                    sClase = sFormulario_Personal
                    oAssembly = System.Reflection.Assembly.GetEntryAssembly()

                End If

                WindowsAPI.CogerObjetosParaInvocacion(
                oAssembly,
                ControlVariable,
                ControlTipo,
                sClase,
                Nothing)

                oFormularioNew = TryCast(ControlVariable, GalvaraFormBusqueda20)
                oFormulario = TryCast(ControlVariable, GalvaraFormBusqueda)

                'Si es la nueva familia, poner modo selección
                If oFormularioNew IsNot Nothing Then

                    oFormularioNew.ModoSeleccion = True
                    oFormularioNew.ShowDialog()
                    uxfndPersonal.TextoTextBox = oFormularioNew.NombreRegistroSeleccionado
                    uxfndPersonal.Valor = oFormularioNew.IdRegistroSeleccionado
                    oFormularioNew.Dispose()

                Else

                    oFormulario.ModoSeleccion = True
                    oFormulario.ShowDialog()
                    uxfndPersonal.TextoTextBox = oFormulario.NombreRegistroSeleccionado
                    uxfndPersonal.Valor = oFormulario.IdRegistroSeleccionado
                    oFormulario.Dispose()

                End If

            Catch ex As Exception
                ControlErrores.Log(ex, Me, True, "[uxfndPersonal_ClickBoton]")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Validates the chosen person and appends them to the personnel table. On failure the cursor
    ''' is reset and nothing is added.
    ''' </summary>
    Private Sub uxbtnAñadirPersonal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadirPersonal.Click

        Try

            If Not ValidacionLineaPersonal() Then Cursor = Cursors.Default : Exit Sub

            GuardarDatosLineaPersonal()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirAsociadoA_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Rows added in this session have no IdCampañaPersonal yet (DBNull), so the integrant check
    ''' runs only for rows loaded from the database. Such a row is refused if any integrant
    ''' references that assignment.
    ''' </summary>
    Private Sub uxbtnEliminarPersonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarPersonal.Click

        Dim Fila As DataRow

        Try

            Fila = ControlUX.CogeRegistroActual(uxgrdPersonal)
            If Fila Is Nothing Then
                MsgBox("Seleccione un personal asignado.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.ApplicationModal, "Atención")
            Else


                If Not IsDBNull(Fila.Item(uxColumnIdCampañaPersonal.DataPropertyName)) Then

                    'Comprueba si está asignado a algún integrante
                    If (Datos.Select("up_cp_CampañasIntegrantes_Select", "@IdCampañaPersonal", Fila.Item(uxColumnIdCampañaPersonal.DataPropertyName)).Rows.Count > 0) Then
                        MsgBox("Atención. No se puede eliminar el personal porque está asignado a algún integrante de la campaña.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.ApplicationModal, "Atención")
                        Exit Sub
                    End If

                End If

                'Elimina el registro
                Fila.Delete()

            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminarPersonal_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' A person must be chosen and must not already be in the table, compared by IdPersonal among
    ''' current, non-deleted rows.
    ''' </summary>
    Private Function ValidacionLineaPersonal() As Boolean

        Try

            'Validar Personal
            ValidacionLineaPersonal = True

            If uxfndPersonal.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxfndPersonal, "Por favor, selecciona un personal asignado.")
                ValidacionLineaPersonal = False
            Else
                uxErrorProvider.SetError(uxfndPersonal, String.Empty)
            End If

            ' Validación de filas duplicadas
            If ValidacionLineaPersonal Then

                If myDataTablePersonal.Select("IdPersonal=" & uxfndPersonal.Valor).Length > 0 Then
                    uxErrorProvider.SetError(uxfndPersonal, "Atención, el valor ya existe en la tabla.")
                    ValidacionLineaPersonal = False
                Else
                    uxErrorProvider.SetError(uxfndPersonal, String.Empty)
                End If

            End If

        Catch ex As Exception
            ValidacionLineaPersonal = False
            ControlErrores.Log(ex, Me, True, "[ValidacionLineaPersonal]")
        End Try

    End Function

    ''' <summary>
    ''' PermisoEdicion is left unset on a new row. The grid's click toggle treats that empty value
    ''' as 0, so the first click grants permission.
    ''' </summary>
    Private Sub GuardarDatosLineaPersonal()

        Try

            Dim fila As DataRow = myDataTablePersonal.NewRow
            fila.Item(uxColumnIdPersonal.DataPropertyName) = uxfndPersonal.Valor
            fila.Item(uxColumnPersonal.DataPropertyName) = uxfndPersonal.TextoTextBox
            myDataTablePersonal.Rows.Add(fila)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatosLineaPersonal]")
        End Try

    End Sub

    ''' <summary>
    ''' Clicking the permission column flips the bound row's value between 0 and 1. A null falls
    ''' back to 0 through Datos.IsNull, so DBNull becomes 1, 1 becomes 0 and 0 becomes 1. The row
    ''' comes from e.RowIndex's DataBoundItem, not from the current-row helper.
    ''' </summary>
    Private Sub uxgrdPersonal_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdPersonal.CellClick

        Try

            'Cambia PermisoEdicion
            If (e.RowIndex >= 0 AndAlso e.ColumnIndex = uxColumnPersonalPermisoEdicion.Index) Then

                Dim Fila As DataRow = DirectCast(uxgrdPersonal.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                Fila(uxColumnPersonalPermisoEdicion.DataPropertyName) = If(CInt(Datos.IsNull(Fila(uxColumnPersonalPermisoEdicion.DataPropertyName), 0)) <> 0, 0, 1)

                Fila = Nothing

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdPersonal_CellClick]")
        End Try

    End Sub

#End Region

#Region " Orientada a "

    ''' <summary>
    ''' Each owner type row supplies its own label, select procedure, display column, id column and
    ''' filter parameter, so the owner finder is reconfigured for every type. The finder is cleared
    ''' first so an owner picked under the previous type is not kept.
    ''' </summary>
    Private Sub uxcmbTipoOrientadoA_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoOrientadoA.SelectedValueChanged

        Dim Fila As DataRow

        Try

            'Borra el propietario
            uxfndOrientadoA.BorrarValor()

            'Carga datos de la línea
            If uxcmbTipoOrientadoA.ValorNullableOfInteger > 0 Then

                Fila = ControlUX.CogeRegistroActual(uxcmbTipoOrientadoA.ComboBox)
                uxfndOrientadoA.Texto = Fila.Item("Nombre").ToString
                uxfndOrientadoA.ProcSelect = Fila.Item("ProcedimientoSelect").ToString
                uxfndOrientadoA.MiembroMostrar = Fila.Item("RegistroMostrar").ToString
                uxfndOrientadoA.MiembroValor = Fila.Item("RegistroId").ToString
                uxfndOrientadoA.NombreParametroFiltrado = Fila.Item("ParametroFiltrado").ToString

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoOrientadoA_SelectedValueChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' The search form name comes from the selected type row's FormularioBusqueda column rather
    ''' than from config. If no type is selected, or that column is empty, the button does nothing;
    ''' otherwise the name is split and instantiated as in the personnel finders.
    ''' </summary>
    Private Sub uxfndOrientadoA_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndOrientadoA.ClickBoton

        Dim Fila As DataRow
        Dim sNombreFormularioModi As String
        Dim iPosicion As Integer
        Dim oAssembly As Reflection.Assembly
        Dim oFormulario As GalvaraFormBusqueda
        Dim oFormularioNew As GalvaraFormBusqueda20
        Dim ControlVariable As Object = Nothing
        Dim ControlTipo As Type = Nothing
        Dim sClase As String
        Dim sAssembly As String

        Try

            Fila = ControlUX.CogeRegistroActual(uxcmbTipoOrientadoA.ComboBox)
            If Not Fila Is Nothing Then

                sNombreFormularioModi = Fila.Item("FormularioBusqueda").ToString

                If CStr(Datos.IsNullOrNothing(sNombreFormularioModi, "")) <> "" Then

                    'Carga Asemblado y formularios (Buscar y Modificar)
                    iPosicion = InStrRev(sNombreFormularioModi, ".")

                    If iPosicion > 0 Then

                        sAssembly = Mid(sNombreFormularioModi, 1, iPosicion - 1)
                        sClase = Mid(sNombreFormularioModi, iPosicion + 1, sNombreFormularioModi.Length - iPosicion)
                        oAssembly = System.Reflection.Assembly.Load(sAssembly)


                    Else

                        sClase = sNombreFormularioModi
                        oAssembly = System.Reflection.Assembly.GetEntryAssembly()

                    End If

                    WindowsAPI.CogerObjetosParaInvocacion(
                    oAssembly,
                    ControlVariable,
                    ControlTipo,
                    sClase,
                    Nothing)

                    oFormularioNew = TryCast(ControlVariable, GalvaraFormBusqueda20)
                    oFormulario = TryCast(ControlVariable, GalvaraFormBusqueda)

                    'Si es la nueva familia, poner modo selección
                    If oFormularioNew IsNot Nothing Then

                        oFormularioNew.ModoSeleccion = True
                        oFormularioNew.ShowDialog()
                        uxfndOrientadoA.TextoTextBox = oFormularioNew.NombreRegistroSeleccionado
                        uxfndOrientadoA.Valor = oFormularioNew.IdRegistroSeleccionado
                        oFormularioNew.Dispose()

                    Else

                        oFormulario.ModoSeleccion = True
                        oFormulario.ShowDialog()
                        uxfndOrientadoA.TextoTextBox = oFormulario.NombreRegistroSeleccionado
                        uxfndOrientadoA.Valor = oFormulario.IdRegistroSeleccionado
                        oFormulario.Dispose()

                    End If

                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndOrientadoA_ClickBoton]")
        End Try

    End Sub

    Private Sub uxbtnAñadirOrientadoA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadirOrientadoA.Click

        Try

            If Not ValidacionLineaOrientadoA() Then Cursor = Cursors.Default : Exit Sub

            GuardarDatosLineaOrientadoA()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirOrientadoA_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Orientado a rows are deleted with no database check, unlike states and personnel.
    ''' </summary>
    Private Sub uxbtnBorrarOrientadoA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBorrarOrientadoA.Click

        Dim Fila As DataRow

        Try

            Fila = ControlUX.CogeRegistroActual(uxgrdOrientadoA)
            If Fila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.ApplicationModal, "Atención")
            Else
                Fila.Delete()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnBorrarOrientadoA_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Both the type and the owner are checked before returning, so both error marks can show at
    ''' once. The duplicate key is the pair: the same owner under a different type is accepted, for
    ''' example "IdTipoPropietarioOrientadoA=2 AND IdPropietario=15".
    ''' </summary>
    Private Function ValidacionLineaOrientadoA() As Boolean

        Try

            'Validar tipo orientado a
            ValidacionLineaOrientadoA = True

            If uxcmbTipoOrientadoA.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxcmbTipoOrientadoA, "Por favor, selecciona un tipo orientado a.")
                ValidacionLineaOrientadoA = False
            Else
                uxErrorProvider.SetError(uxcmbTipoOrientadoA, String.Empty)
            End If

            If uxfndOrientadoA.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxfndOrientadoA, "Por favor, selecciona un propietario.")
                ValidacionLineaOrientadoA = False
            Else
                uxErrorProvider.SetError(uxfndOrientadoA, String.Empty)
            End If

            ' Validación de filas duplicadas
            If ValidacionLineaOrientadoA Then

                If myDataTableOrientadoA.Select("IdTipoPropietarioOrientadoA=" & uxcmbTipoOrientadoA.Valor & " AND IdPropietario=" & uxfndOrientadoA.Valor).Length > 0 Then
                    uxErrorProvider.SetError(uxfndOrientadoA, "Atención, el valor ya existe en la tabla.")
                    ValidacionLineaOrientadoA = False
                Else
                    uxErrorProvider.SetError(uxfndOrientadoA, String.Empty)
                End If

            End If

        Catch ex As Exception
            ValidacionLineaOrientadoA = False
            ControlErrores.Log(ex, Me, True, "[ValidacionLineaOrientadoA]")
        End Try

    End Function

    ''' <summary>
    ''' Stores both ids for saving and the combo and finder texts so the grid can show names without
    ''' reloading.
    ''' </summary>
    Private Sub GuardarDatosLineaOrientadoA()

        Try

            Dim fila As DataRow = myDataTableOrientadoA.NewRow
            fila.Item(uxColumnOrientadoAIdTipoPropietarioOrientadoA.DataPropertyName) = uxcmbTipoOrientadoA.Valor
            fila.Item(uxColumnOrientadoATipoPropietario.DataPropertyName) = uxcmbTipoOrientadoA.ComboBox.Text
            fila.Item(uxColumnOrientadoAIdPropietario.DataPropertyName) = uxfndOrientadoA.Valor
            fila.Item(uxColumnOrientadoAPropietario.DataPropertyName) = uxfndOrientadoA.TextoTextBox
            myDataTableOrientadoA.Rows.Add(fila)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatosLineaOrientadoA]")
        End Try

    End Sub

#End Region

#Region " Marcadores "

    ''' <summary>
    ''' Handles changes in both the owner type and the marker type combos. It rebuilds the marker
    ''' combo's parameters from the selected owner type row's IdTipoPropietarioMarcador column, not
    ''' from the combo value, together with the marker type, and reloads at once. Clearing first
    ''' stops parameters from piling up across changes; nothing reloads unless that column is
    ''' numeric.
    ''' </summary>
    Private Sub uxcmbMarcador_Filtrado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged, uxcmbTipoMarcador.SelectedValueChanged

        Dim Fila As DataRow

        Try

            'Recarga los marcadores en función del tipo marcador y tipo de propietario seleccionado
            Fila = ControlUX.CogeRegistroActual(uxcmbTipoPropietario.ComboBox)
            If Not Fila Is Nothing Then

                If IsNumeric(Fila.Item("IdTipoPropietarioMarcador")) Then

                    uxcmbMarcador.ParametrosSelect.Parametros.Clear()
                    uxcmbMarcador.ParametrosSelect.Parametros.Add("IdTipoPropietario", Fila.Item("IdTipoPropietarioMarcador"))
                    uxcmbMarcador.ParametrosSelect.Parametros.Add("IdTipoMarcador", uxcmbTipoMarcador.Valor)
                    uxcmbMarcador.CargaDatosAhora()

                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbMarcador_Filtrado]")
        End Try

    End Sub

    ''' <summary>
    ''' Validates the three marker selections and appends the row. On failure the cursor is reset
    ''' and nothing is added.
    ''' </summary>
    Private Sub uxbtnAñadirMarcador_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadirMarcador.Click

        Try

            If Not ValidacionLineaMarcador() Then Cursor = Cursors.Default : Exit Sub

            GuardarDatosLineaMarcador()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirMarcador_Click]")
        End Try

    End Sub

    Private Sub uxbtnEliminarMarcador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarMarcador.Click

        Dim Fila As DataRow

        Try

            Fila = ControlUX.CogeRegistroActual(uxgrdMarcadores)
            If Fila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.ApplicationModal, "Atención")
            Else
                Fila.Delete()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminarMarcador_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' All three combos are checked so every missing field is flagged together. The duplicate rule
    ''' allows one marker per owner type and marker type pair: with owner type 1 and marker type 3
    ''' already listed, any other marker for that pair is rejected even if its IdMarcador differs.
    ''' </summary>
    Private Function ValidacionLineaMarcador() As Boolean

        Try

            'Validar tipo propietario
            ValidacionLineaMarcador = True

            If uxcmbTipoPropietario.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxcmbTipoPropietario, "Por favor, selecciona un tipo de integrante")
                ValidacionLineaMarcador = False
            Else
                uxErrorProvider.SetError(uxcmbTipoPropietario, String.Empty)
            End If

            'Validar Tipo Marcador
            If uxcmbTipoMarcador.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxcmbTipoMarcador, "Por favor, selecciona un tipo de marcador")
                ValidacionLineaMarcador = False
            Else
                uxErrorProvider.SetError(uxcmbTipoMarcador, String.Empty)
            End If

            'Validar marcador
            If uxcmbMarcador.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxcmbMarcador, "Por favor, selecciona un marcador")
                ValidacionLineaMarcador = False
            Else
                uxErrorProvider.SetError(uxcmbMarcador, String.Empty)
            End If

            ' Validación de filas duplicadas
            If ValidacionLineaMarcador Then

                If myDataTableMarcadores.Select("IdTipoPropietario=" & uxcmbTipoPropietario.Valor & " AND IdTipoMarcador=" & uxcmbTipoMarcador.Valor).Length > 0 Then
                    uxErrorProvider.SetError(uxcmbMarcador, "Atención. Sólo se permite una marca por tipo de marcador.")
                    ValidacionLineaMarcador = False
                Else
                    uxErrorProvider.SetError(uxcmbMarcador, String.Empty)
                End If

            End If

        Catch ex As Exception
            ValidacionLineaMarcador = False
            ControlErrores.Log(ex, Me, True, "[ValidacionLineaMarcador]")
        End Try

    End Function

    ''' <summary>
    ''' The marker type id is kept on the row for the duplicate check and for display. The save step
    ''' sends only the owner type and marker ids.
    ''' </summary>
    Private Sub GuardarDatosLineaMarcador()

        Try

            'Guarda fila
            Dim fila As DataRow = myDataTableMarcadores.NewRow
            fila.Item(uxColumnMarcadoresIdTipoPropietario.DataPropertyName) = uxcmbTipoPropietario.Valor
            fila.Item(uxColumnMarcadoresTipoPropietario.DataPropertyName) = uxcmbTipoPropietario.ComboBox.Text
            fila.Item(uxColumnMarcadoresIdTipoMarcador.DataPropertyName) = uxcmbTipoMarcador.Valor
            fila.Item(uxColumnMarcadoresTipoMarcador.DataPropertyName) = uxcmbTipoMarcador.ComboBox.Text
            fila.Item(uxColumnMarcadoresIdMarcador.DataPropertyName) = uxcmbMarcador.Valor
            fila.Item(uxColumnMarcadoresMarcador.DataPropertyName) = uxcmbMarcador.ComboBox.Text
            myDataTableMarcadores.Rows.Add(fila)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatosLineaMarcador]")
        End Try

    End Sub

#End Region

End Class
