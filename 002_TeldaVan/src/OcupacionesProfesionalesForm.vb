' A search-and-list form: filter checkboxes enable their input controls, and Busqueda turns the
' checked ones into a GestorParametros for a background ThreadConsulta, which runs ProcSelect and
' fills myDataTable and the grid. Toolbar buttons open OcupacionesProfesionalesModiForm to create,
' view or modify a row, or delete the selected row through ProcDelete. ActualizaGrid re-reads one
' record by id and inserts or refreshes its row. The Load handler must run first, since it creates
' myThreadConsulta, which every search uses. myDataTable is shared state that is replaced when the
' background query finishes.
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Threads
Imports Recursos.Declaraciones
Imports RecursosCF.ComunCF.Datos
Imports Facturacion

Public Class OcupacionesProfesionalesForm

#Region "Código particular de la plantilla"

#Region "Propiedades propias"

    ''' <summary>
    ''' Starts as the empty table passed to ThreadConsulta; FinBusqueda swaps it for the thread's
    ''' result, and ActualizaGrid may swap it for a freshly selected table when it has no rows.
    ''' </summary>
    Dim myDataTable As New DataTable
    ''' <summary>
    ''' WithEvents lets the Handles clause on ThreadConsulta_FinBusqueda receive this object's
    ''' FinBusqueda event.
    ''' </summary>
    Private WithEvents myThreadConsulta As ThreadConsulta
    ''' <summary>
    ''' Holds only the most recently opened edit form; each of Nuevo, Ver and Modificar overwrites
    ''' it and attaches its handlers with AddHandler.
    ''' </summary>
    Private WithEvents myModiForm As OcupacionesProfesionalesModiForm

#End Region


#Region "Metodos propios"

    'Clicks en controles de filtro
    Private Sub uxCheckBoxNombre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxCheckBoxNombre.CheckedChanged
        ' Each filter checkbox passes its own input controls to CargaFiltro; the date filter also
        ' passes both pickers and the "hasta" label.
        CargaFiltro(uxCheckBoxNombre, uxTextBoxNombre)
    End Sub
    Private Sub uxCheckBoxCodigo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxCheckBoxCodigo.CheckedChanged
        CargaFiltro(uxCheckBoxCodigo, uxTextBoxCodigo)
    End Sub
    Private Sub uxCheckBoxFechaHomologacionTelrivel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxCheckBoxFechaHomologacionTelrivel.CheckedChanged
        CargaFiltro(uxCheckBoxFechaHomologacionTelrivel, uxDateTimePickerFechaHomologacionTelrivelDesde, uxDateTimePickerFechaHomologacionTelrivelHasta, uxLabelFechaHasta)
    End Sub
    Private Sub uxCheckBoxHomologacionTelrivel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxCheckBoxHomologacionTelrivel.CheckedChanged
        CargaFiltro(uxCheckBoxHomologacionTelrivel, uxComboBoxIHomologacionTelrivel)
    End Sub

    'Toolbar campos
    Private Sub Nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A new record is opened with Id 0, unlike Ver and Modificar, which pass the selected
            ' row's id; its save is routed to the _Nuevo handler.
            myModiForm = New OcupacionesProfesionalesModiForm
            AddHandler myModiForm.FinGuardado, AddressOf Me.ModiForm_FinGuardado_Nuevo
            AddHandler myModiForm.FormClosed, AddressOf Me.ModiForm_FormClosed
            myModiForm.Id = 0
            myModiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            myModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub Ver(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' CogeRegistroActual gives Nothing when no grid row is current, and the action stops
            ' after the message.
            Dim dr As DataRow = CogeRegistroActual(uxDataGridView)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            ' View mode sets ModoVer and attaches no FinGuardado handler, so this form reacts only
            ' to the edit form closing.
            myModiForm = New OcupacionesProfesionalesModiForm
            AddHandler myModiForm.FormClosed, AddressOf Me.ModiForm_FormClosed
            myModiForm.Id = CInt(dr(NombreIdRegistro))
            myModiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            myModiForm.ModoVer = True
            ' The id is added to ColeccionIds before the form is shown; Nuevo adds nothing because
            ' it has no id yet.
            ColeccionIds.Add(myModiForm.Id)
            myModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub Modificar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxDataGridView)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            myModiForm = New OcupacionesProfesionalesModiForm
            ' Saves from an existing record go to the _Modi handler instead of the _Nuevo one.
            AddHandler myModiForm.FinGuardado, AddressOf Me.ModiForm_FinGuardado_Modi
            AddHandler myModiForm.FormClosed, AddressOf Me.ModiForm_FormClosed
            myModiForm.Id = CInt(dr(NombreIdRegistro))
            myModiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            ColeccionIds.Add(myModiForm.Id)
            myModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxDataGridView)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            ' When AvisoEnUso returns True for this row, the deletion is abandoned with the given
            ' message.
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", dr) Then
                Exit Sub
            End If
            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                Cursor = Cursors.WaitCursor
                ' The database delete runs first, with NombreId and the row id as a string; if it
                ' throws, the catch resets the cursor and the local row is left in place.
                Execute(ProcDelete, NombreId, CStr(dr(NombreIdRegistro)))
                dr.Delete()
                ' AcceptChanges removes the row marked Deleted from Rows, so the count shown next
                ' drops by one; it also accepts any other pending changes in the table.
                myDataTable.AcceptChanges()
                ActualizaContador()
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ' Restores the cursor that the confirmed branch set before it failed.
            Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub
    Private Sub Salir(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Filtrar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AlternarFiltros(uxGroupBoxFiltros, uxDataGridView)
    End Sub
    ''' <summary>
    ''' Both the toolbar button and uxButtonBuscar route here, and the sender's type tells them
    ''' apart.
    ''' </summary>
    Private Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)
        Busqueda()

        ' Only a search from the toolbar button, made while the filter panel is visible, also
        ' calls Filtrar, the same toggle as the Filtrar button.
        If uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then
            Filtrar(Nothing, Nothing)
        End If
    End Sub


    'Busquedas
    Private Sub PlantillaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Cambia las opciones del Grid
            myThreadConsulta = New ThreadConsulta(Me, ProcSelect, myDataTable)
            ' The ThreadConsulta built with ProcSelect and myDataTable receives the grid, search
            ' button, progress bar and record label it is to work with.
            myThreadConsulta.DataGridView = uxDataGridView
            myThreadConsulta.Button = uxButtonBuscar
            myThreadConsulta.ToolStripProgressBar = uxToolStripProgressBar
            myThreadConsulta.ToolStripStatusLabel = uxToolStripStatusLabelRegistros
            myThreadConsulta.FormatearColumnas = True

            'añadimos handlers y tag
            AddHandler uxToolStripButtonNuevo.Click, AddressOf Nuevo
            ' Toolbar actions are wired here at runtime rather than with Handles clauses.
            AddHandler uxToolStripButtonVer.Click, AddressOf Ver
            AddHandler uxToolStripButtonModificar.Click, AddressOf Modificar
            AddHandler uxToolStripButtonEliminar.Click, AddressOf Eliminar
            AddHandler uxToolStripButtonSalir.Click, AddressOf Salir

            AddHandler uxToolStripButtonFiltrar.Click, AddressOf Filtrar
            AddHandler uxToolStripButtonBuscar.Click, AddressOf Buscar
            AddHandler uxButtonBuscar.Click, AddressOf Buscar

            ' Each button's Tag also stores a delegate to the same method as its Click handler.
            uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
            uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
            uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
            uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
            uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

            uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
            uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

            'inicializamos el formulario (ultimo paso)
            InicializaFormulario(Me, VersionFormulario.SDI_LISTADO)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub Busqueda()
        Dim myGestor As New GestorParametros
        Try

            ' Parameters are rebuilt only while the query is NoEjecutado; in any other state this
            ' block is skipped and Ejecuta runs with the GestorParametros the thread already
            ' holds.
            If myThreadConsulta.Estado = ThreadConsulta.EstadoThread.NoEjecutado Then

                myGestor = New GestorParametros
                ' Sets the progress bar to 10 before the filter values are read.
                uxToolStripProgressBar.Value = 10

                'Inicio de cadena que muestra filtros activos
                InicializaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)

                'Parámetros de búsqueda
                If uxCheckBoxNombre.Checked = True Then
                    ' Each checked filter adds one named parameter and appends a phrase to the
                    ' status label, and unchecked filters send none; with only Nombre checked and
                    ' "Ana" typed, the query gets just @Nombre = "Ana".
                    myGestor.Add("@Nombre", uxTextBoxNombre.Text)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxCheckBoxNombre, uxTextBoxNombre)
                End If
                If uxCheckBoxCodigo.Checked = True Then
                    myGestor.Add("@Codigo", uxTextBoxCodigo.Text)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxCheckBoxCodigo, uxTextBoxCodigo)
                End If

                'Fechas
                If uxCheckBoxFechaHomologacionTelrivel.Checked Then
                    ' Both bounds are the pickers' DateTime values and are sent only together,
                    ' when the date checkbox is on.
                    myGestor.Add("@FechaHomologacionTelrivelDesde", uxDateTimePickerFechaHomologacionTelrivelDesde.Value)
                    myGestor.Add("@FechaHomologacionTelrivelHasta", uxDateTimePickerFechaHomologacionTelrivelHasta.Value)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxCheckBoxFechaHomologacionTelrivel, uxDateTimePickerFechaHomologacionTelrivelDesde, uxDateTimePickerFechaHomologacionTelrivelHasta)
                End If
                If uxCheckBoxHomologacionTelrivel.Checked Then
                    ' SelectedValue is whatever the combo holds, and may be Nothing when no item
                    ' is selected.
                    myGestor.Add("@HomologacionTelrivel", uxComboBoxIHomologacionTelrivel.SelectedValue)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxCheckBoxHomologacionTelrivel, uxComboBoxIHomologacionTelrivel)
                End If
                If uxfltMostrarEnServicioWeb.Checked Then
                    myGestor.Add("@MostrarEnServicioWeb", uxfltMostrarEnServicioWeb.ComboBox.SelectedValue)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltMostrarEnServicioWeb.CheckBox, uxfltMostrarEnServicioWeb.ComboBox)
                End If
                If uxfltMostrarPaginaWeb.Checked Then
                    myGestor.Add("@MostrarEnPaginaWeb", uxfltMostrarPaginaWeb.ComboBox.SelectedValue)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltMostrarPaginaWeb.CheckBox, uxfltMostrarPaginaWeb.ComboBox)
                End If

                If uxfltTipoModalidad.Checked Then
                    ' The parameter name must match the one ProcSelect declares character for
                    ' character.
                    myGestor.Add("@IdTipoModadlidad", uxfltTipoModalidad.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltTipoModalidad.CheckBox, uxfltTipoModalidad.ComboBox)
                End If


                If uxfltEntidadImpartidora.Checked Then
                    myGestor.Add("@IdEntidadImpartidora", uxfltEntidadImpartidora.Valor)
                    ' These three filters describe themselves with a built phrase instead of
                    ' passing checkbox and control.
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, " Entidad impartidora igual a '" & uxfltEntidadImpartidora.TextoTextBox & "'")
                End If

                If uxfltTieneCP.Checked Then
                    myGestor.Add("@TieneCP", uxfltTieneCP.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, " TieneCP igual a '" & uxfltTieneCP.Texto & "'")
                End If

                If uxfltNombreCP.Checked Then
                    myGestor.Add("@NombreCertificado", uxfltNombreCP.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, " Nombre CP igual a '" & uxfltNombreCP.Texto & "'")
                End If

                ' The gestor is handed over only after every filter has been read, and the label
                ' text is then closed off.
                myThreadConsulta.GestorParametros = myGestor
                FinalizaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)

            End If

            ' Runs on every search, whether or not the parameters were rebuilt above.
            myThreadConsulta.Ejecuta()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Called with a saved record's id: a missing row is fetched and added, an existing one is
    ''' refetched and overwritten. Example: id 57 absent and the table empty, so myDataTable becomes
    ''' the one-row result; otherwise that row is imported.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        Dim dr As DataRow = CompruebaValorRegistro(myDataTable, NombreIdRegistro, CStr(id))

        If dr Is Nothing Then
            'No existe el registro, creamos nueva fila e insertamos dr en la tabla
            Dim newDt As DataTable
            Cursor = Cursors.WaitCursor
            newDt = [Select](ProcSelect, NombreId, CStr(id))
            ' Formatting the one-row result the same way as the grid keeps its layout in line with
            ' the listed rows.
            FormateaDataTable(newDt, uxDataGridView)
            ' ImportRow copies the fetched row's values into the shared table, so the separate
            ' newDt is not kept.
            If myDataTable.Rows.Count = 0 Then myDataTable = newDt Else myDataTable.ImportRow(newDt.Rows(0))
            ActualizaContador()
            Cursor = Cursors.Default
        Else
            'Existe el registro. Se actualiza el dr
            Cursor = Cursors.WaitCursor
            ' The select by id is expected to return the record as its first row.
            Dim newDt As DataTable = [Select](ProcSelect, NombreId, CStr(dr(NombreIdRegistro)))
            FormateaDataTable(newDt, uxDataGridView)
            ' Replacing ItemArray updates the row in place, so its position stays the same; this
            ' needs newDt's columns in the same order as myDataTable's.
            dr.ItemArray = newDt.Rows(0).ItemArray
            Cursor = Cursors.Default
        End If
    End Sub
    Public Overrides Sub ActualizaContador()
        ' Counts myDataTable rows, so it is called after inserts and deletes but not after
        ' in-place updates.
        uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTable.Rows.Count & " registro(s)"
    End Sub

    Public Overrides Sub ThreadConsulta_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsulta.FinBusqueda
        ' Adopting the thread's table makes later deletes, refreshes and counts work on the rows
        ' just loaded.
        myDataTable = myThreadConsulta.DataTable
    End Sub

#End Region

#End Region

#Region "Codigo llamada desde consultas"
    ''' <summary>
    ''' Clicking the entity filter's button builds an EntidadesForm in selection mode for training
    ''' entities and links it to the filter through ControlEnlazado; this handler does not show it.
    ''' </summary>
    Private Sub uxfltEntidadImpartidora_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltEntidadImpartidora.ClickBoton
        Dim myEntidadesForm As New EntidadesForm
        With myEntidadesForm
            .Text = "Centros formación"
            .Tag = "Casa16"
            .TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.Formacion
            .ModoSeleccion = True
        End With
        uxfltEntidadImpartidora.ControlEnlazado = myEntidadesForm
    End Sub
#End Region

End Class
