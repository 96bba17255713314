' Drives the accounting-entries search screen, which shows one grid row per entry line and can
' dock an entry edit form beside the grid. CogeInformacionFiltros turns the filter controls into
' query parameters, and their visibility is switched by the CheckedChanged handlers. After a load,
' DespuesCargarDatos blanks repeated header fields, binds the table and calls PintaGrid. PintaGrid
' colours rows by balance and alternates the background per entry. The flag
' bMostrarFormularioModificacionAsientos, set when the fiscal year changes, decides whether
' AcoplarFormularioModificacion shows or collapses the docked panel; saving in that form refreshes
' only the affected rows.
Imports Recursos
Imports Recursos.Comun
Imports System.Windows.Forms
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Data.SqlClient
Imports Recursos.Comun.MenuGrid


Partial Public Class ContabilidadAsientosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20


#Region "Eventos"

    ''' <summary>
    ''' Opens the diary-type change form for the rows selected in the grid. Nothing opens when the
    ''' selection is Nothing or empty, and any exception is logged rather than raised.
    ''' </summary>
    Public Sub ModificarTipoDiario(sender As System.Object, e As System.EventArgs)

        Dim myContabilidadAsientosModificarTipoDiarioModiForm = New ContabilidadAsientosModificarTipoDiarioModiForm

        Dim myRegistroActual As DataRow

        Dim RegistrosSeleccionados As DataTable
        Try
            RegistrosSeleccionados = CogeDataTableRegistrosSeleccionados(uxgrd)

            If Not RegistrosSeleccionados Is Nothing AndAlso RegistrosSeleccionados.Rows.Count > 0 Then
                For Each myRegistroActual In RegistrosSeleccionados.Rows

                    ' Every pass sets the same properties on the single form instance created
                    ' above and hands it the whole selected table, not the current row.
                    With myContabilidadAsientosModificarTipoDiarioModiForm
                        .Id = 0
                        .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                        .DataTableSeleccionados = RegistrosSeleccionados
                        .Show()
                    End With

                Next

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the report window for the selected entries. A current grid row is required; without
    ''' one the user gets a message and nothing opens.
    ''' </summary>
    Private Sub ImpresionInformes(sender As System.Object, e As System.EventArgs)
        ' Inicializar Diferentes ventanas de informes disponibles
        Dim myInformesImpresionForm = New InformesImpresionForm

        Try
            'Cargar ventana de informes con plantillas disponibles para esta venta de impresión
            Dim myDataRowCurso As DataRow = Nothing
            Dim myDataTable As DataTable = New DataTable

            myDataRowCurso = CogeRegistroActual(uxgrd)
            If myDataRowCurso Is Nothing Then
                MsgBox("Por favor seleccione un curso.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If
            myDataTable = CogeDataTableRegistrosSeleccionados(uxgrd)
            ' The copy lets the row filter and ToTable below work without touching the table bound
            ' to the grid.
            myDataTable = myDataTable.Copy

            ' DespuesCargarDatos sets NumeroAsiento to DBNull on every line of an entry except its
            ' first, so this filter leaves one row per entry. For example, selected lines of
            ' entries 5, 5 and 7 give two rows.
            myDataTable.DefaultView.RowFilter = " NumeroAsiento IS NOT NULL   "
            myDataTable = myDataTable.DefaultView.ToTable


            ' Clears the filter on the new table's default view so the report window sees all its
            ' rows.
            myDataTable.DefaultView.RowFilter = Nothing


            ' Pasar ventana de informes necesaria informacion para el informe
            myInformesImpresionForm.Text = "Informes de asientos"
            myInformesImpresionForm.IdOrigenImpresion = 91
            myInformesImpresionForm.DataTableOrigenes = myDataTable
            myInformesImpresionForm.DataGridView = uxgrd

            ' El parametr que se utiliza para realizar la búsqueda en las tablas
            myInformesImpresionForm.CampoValorId = "IdAsiento"
            ' El parametro que se va a imprimir en el listado
            myInformesImpresionForm.CampoIdentificador = "Numero"

            myInformesImpresionForm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myInformesImpresionForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region "Metodos Genericos"

#Region "Form"

    ''' <summary>
    ''' Builds the edit form used for the standard form actions; the same form type is returned
    ''' whatever tipoAccion is. The company always comes from the company filter, and the fiscal
    ''' year only when its filter is checked.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim myContabilidadAsientosModiForm As ContabilidadAsientosModiForm = New ContabilidadAsientosModiForm()

        myContabilidadAsientosModiForm.IdSociedad = uxfltSociedad.Valor

        If uxfltEjercicio.Checked Then
            myContabilidadAsientosModiForm.IdEjercicio = uxfltEjercicio.Valor
        End If

        Return myContabilidadAsientosModiForm
    End Function

    ''' <summary>
    ''' Adds the filter values to the query parameters. Each upper-bound control is added only while
    ''' it is visible, and the CheckedChanged handlers below make it visible only when its matching
    ''' lower-bound filter is checked.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try

            If uxnudNumeroHasta.Visible Then
                parametros.Add(uxnudNumeroHasta.NombreParametro, uxnudNumeroHasta.Valor)
            End If

            If uxnudNumeroIntroduccionHasta.Visible Then
                parametros.Add(uxnudNumeroIntroduccionHasta.NombreParametro, uxnudNumeroIntroduccionHasta.Valor)
            End If

            If uxnudDebeHasta.Visible Then
                parametros.Add(uxnudDebeHasta.NombreParametro, uxnudDebeHasta.Valor)
            End If

            If uxnudHaberHasta.Visible Then
                parametros.Add(uxnudHaberHasta.NombreParametro, uxnudHaberHasta.Valor)
            End If

            If uxfltCuentaContableDesde.Checked Then
                ' An empty account bound is sent as 0 instead of Nothing; the same applies to the
                ' contra-account pair below.
                parametros.Add(uxfltCuentaContableDesde.NombreParametro, Datos.IsNullOrNothing(uxfltCuentaContableDesde.Valor, 0))
                parametros.Add(uxtxtCuentaContableHasta.NombreParametro, Datos.IsNullOrNothing(uxtxtCuentaContableHasta.Valor, 0))

            End If

            If uxfltContrapartidaDesde.Checked Then
                parametros.Add(uxfltContrapartidaDesde.NombreParametro, Datos.IsNullOrNothing(uxfltContrapartidaDesde.Valor, 0))
                parametros.Add(uxtxtContrapartidaHasta.NombreParametro, Datos.IsNullOrNothing(uxtxtContrapartidaHasta.Valor, 0))

            End If

            If uxfltAsientos.Checked Then
                If CInt(IsNullOrNothing(uxfltAsientos.Valor, 0)) <> 2 Then 'Si el combo está seleccionado está en el valor ambos,
                    parametros.Add(uxfltAsientos.NombreParametro, Datos.IsNullOrNothing(uxfltAsientos.Valor, 0))
                End If

            End If

            ' When the form must show only a given list of entry ids, every parameter gathered so
            ' far is discarded, including any the caller passed in. The query then gets only the
            ' id string. cadenaFiltrado is never changed here.
            If bFiltrarSoloPorCadenaIdsAsientos Then
                parametros.Clear()
                parametros.Add("@CadenaIdsAsiento", sCadenaIdsAsientos)
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Always returns Nothing; the data for this screen is loaded through the parameters built
    ''' above.
    ''' </summary>
    Public Overrides Function CargarDatos(id As Object) As Object
        'No creo que llegue nunca


        Return Nothing
    End Function

    ''' <summary>
    ''' Runs after the query returns. It hides or shows the provisional-number column, blanks
    ''' repeated header fields, binds the table, repaints, refreshes the docked form and focuses the
    ''' grid.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        Dim idAsiento As Integer = 0

        Try


            ConfigurarColumnasAsientosProvisionales()

            ' Borramos los nombres de columnas que solo deben visualizarse en la primera linea de cada asiento
            For Each myRecordRow As DataRow In myDataTable.Rows
                ' Relies on all lines of one entry being next to each other. Rows with IdAsiento
                ' 5, 5, 7 keep the header on rows one and three and clear it on row two. Because
                ' idAsiento starts at 0, a first row whose IdAsiento is 0 is cleared as well.
                If CInt(myRecordRow(Me.uxColumnIdAsiento.DataPropertyName)) <> idAsiento Then
                    idAsiento = myRecordRow(Me.uxColumnIdAsiento.DataPropertyName)
                Else

                    myRecordRow(Me.uxColumnNumeroAsiento.DataPropertyName) = DBNull.Value
                    myRecordRow(Me.uxColumnNumeroIntroduccion.DataPropertyName) = DBNull.Value
                    myRecordRow(Me.uxColumnFechaAsiento.DataPropertyName) = DBNull.Value
                    myRecordRow(Me.uxColumnDescripcionAsiento.DataPropertyName) = DBNull.Value
                    myRecordRow(Me.uxColumnNumeroAsientoProvisional.DataPropertyName) = DBNull.Value

                End If
            Next

            ' Blanking happens on the DataTable before binding, so the grid and later reads of its
            ' selected rows see the cleared values.
            CargaGrid(myDataTable, uxgrd)

            PintaGrid()

            AcoplarFormularioModificacion()

            uxgrd.Select()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Always allows deletion, and EliminarPersonalizado adds no extra work to it.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(id As Integer)
        ' Do nothing
    End Sub

#End Region

#End Region

#Region "Metodos Especificos"

#Region "Funcionamiento del Grid"

    ''' <summary>
    ''' Colours every grid row. The text turns to the unbalanced colour when DescuadradoAsiento is
    ''' not zero. The background switches between white and light cyan each time IdAsiento changes
    ''' from the previous row, so each entry shows as one band.
    ''' </summary>
    Private Sub PintaGrid()
        Dim idActual As Integer = 0
        Dim colorBack As Color = Color.White
        Dim colorCabecera As Color = Color.LightCyan
        Try

            If uxgrd.DataSource Is Nothing Then Exit Sub

            ' Layout and binding are suspended so that setting many cell styles does not redraw
            ' the grid row by row.
            uxgrd.SuspendLayout()
            Me.BindingContext(uxgrd.DataSource).SuspendBinding()

            Dim backAntes As Color = colorBack

            For Each fila As DataGridViewRow In uxgrd.Rows
                If CDbl(fila.Cells(uxColumnDescuadradoAsiento.Name).Value) <> 0 Then
                    PintarFilaGrid(fila, uxlblDescuadradoColor.ForeColor)
                Else
                    PintarFilaGrid(fila, uxColumnIdAsiento.DefaultCellStyle.ForeColor)
                End If
                ' Example: IdAsiento values 3, 3, 8, 9 give cyan, cyan, white, cyan, because the
                ' first change from the starting 0 already flips white to cyan.
                If CInt(fila.Cells(uxColumnIdAsiento.Name).Value) <> idActual Then
                    idActual = fila.Cells(uxColumnIdAsiento.Name).Value
                    If backAntes = colorBack Then
                        backAntes = colorCabecera
                    Else
                        backAntes = colorBack
                    End If
                End If
                PintarFilaGrid(fila, backAntes, TipoColor.Fondo)
            Next

            Me.BindingContext(uxgrd.DataSource).ResumeBinding()
            uxgrd.ResumeLayout()
            uxgrd.Select()

            ' Places the current cell on the first visible cell once repainting is done.
            If Not uxgrd.FirstDisplayedCell Is Nothing AndAlso uxgrd.FirstDisplayedCell.Visible Then
                uxgrd.CurrentCell = uxgrd.FirstDisplayedCell
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Filtros Form"

#Region "numeric up down value changed"
#Region "checked changed"
    ''' <summary>
    ''' Each CheckedChanged handler here shows an upper-bound control only while its lower-bound
    ''' filter is checked. CogeInformacionFiltros reads that visibility to decide whether to send
    ''' the upper bound.
    ''' </summary>
    Private Sub uxfltNumeroIntroduccionDesde_checkedchanged(sender As System.Object, e As System.EventArgs) _
        Handles uxfltNumeroIntroduccionDesde.CheckedChanged
        Try
            Me.uxnudNumeroIntroduccionHasta.Visible = Me.uxfltNumeroIntroduccionDesde.Checked
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only shows the creator-owner type filter; unchecking this filter leaves it visible.
    ''' </summary>
    Private Sub uxfltCreado_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxfltCreado.CheckedChanged
        Try
            If uxfltCreado.Checked Then
                Me.uxfltTipoPropietarioCreador.Visible = True
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltNumeroDesde_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxfltNumeroDesde.CheckedChanged
        Try
            Me.uxnudNumeroHasta.Visible = Me.uxfltNumeroDesde.Checked
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltDebeDesde_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxfltDebeDesde.CheckedChanged
        Try
            Me.uxnudDebeHasta.Visible = Me.uxfltDebeDesde.Checked
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltHaberDesde_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxfltHaberDesde.CheckedChanged
        Try
            Me.uxnudHaberHasta.Visible = Me.uxfltHaberDesde.Checked
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltCuentaContableDesde_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxfltCuentaContableDesde.CheckedChanged
        Try
            Me.uxtxtCuentaContableHasta.Visible = Me.uxfltCuentaContableDesde.Checked

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltContrapartidaDesde_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxfltContrapartidaDesde.CheckedChanged
        Try
            Me.uxtxtContrapartidaHasta.Visible = Me.uxfltContrapartidaDesde.Checked
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region "GotFocus"

    ''' <summary>
    ''' On each focus, the upper bound is overwritten with the current lower bound. The range
    ''' therefore starts as a single value, and an upper bound typed earlier is replaced. The
    ''' handlers below work the same way.
    ''' </summary>
    Private Sub uxnudNumeroHasta_GotFocus(sender As System.Object, e As System.EventArgs) Handles uxnudNumeroHasta.GotFocus
        Try
            uxnudNumeroHasta.Valor = uxfltNumeroDesde.Valor
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxnudDebeHasta_GotFocus(sender As System.Object, e As System.EventArgs) Handles uxnudDebeHasta.GotFocus
        Try
            uxnudDebeHasta.Valor = uxfltDebeDesde.Valor
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxnudHaberHasta_GotFocus(sender As System.Object, e As System.EventArgs) Handles uxnudHaberHasta.GotFocus
        Try
            uxnudHaberHasta.Valor = uxfltHaberDesde.Valor
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtCuentaContableHasta_GotFocus(sender As System.Object, e As System.EventArgs) Handles uxtxtCuentaContableHasta.GotFocus
        Try
            uxtxtCuentaContableHasta.Valor = uxfltCuentaContableDesde.Valor
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtContrapartidaHasta_GotFocus(sender As System.Object, e As System.EventArgs) Handles uxtxtContrapartidaHasta.GotFocus
        Try
            uxtxtContrapartidaHasta.Valor = uxfltContrapartidaDesde.Valor

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region
#End Region

#End Region

    ''' <summary>
    ''' Hides the provisional-number column only when the entry-type filter is checked and set to 0;
    ''' any other state shows it. A null filter value makes CInt throw, and the exception is logged.
    ''' </summary>
    Private Sub ConfigurarColumnasAsientosProvisionales()
        Try
            If uxfltAsientos.Checked AndAlso CInt(uxfltAsientos.Valor) = 0 Then
                Me.uxColumnNumeroAsientoProvisional.Visible = False
            Else
                Me.uxColumnNumeroAsientoProvisional.Visible = True
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or collapses the docked edit panel and rebuilds its form. A new edit form is created
    ''' on every call. The current entry's id is loaded only when tipoApertura is Modificacion and a
    ''' row is current; the default gives a form with no Id set.
    ''' </summary>
    Private Sub AcoplarFormularioModificacion(Optional tipoApertura As TipoAperturaFormularioModificacion = TipoAperturaFormularioModificacion.Defecto)
        Dim myCurrentRow As DataRow

        Try

            ' Moving the splitter to the full height and hiding Panel2 gives the whole area to the
            ' grid.
            If Not bMostrarFormularioModificacionAsientos Then
                Me.uxSplitContainer.SplitterDistance = Me.uxSplitContainer.Height
                Me.uxSplitContainer.Panel2.Hide()
                ' Si se han cambiado los filtros, es decir no tiene que salir el formulario, entonces salgo del metodo
                Exit Sub
            End If

            Me.uxSplitContainer.SplitterDistance = 377

            Me.uxSplitContainer.Panel2.Show()

            Me.uxpnlAcoplarFormulario.SuspendLayout()


            ' The previous docked form is taken out of the panel before a new instance replaces it
            ' in the field, which also rebinds the FinGuardado handler.
            If Not Me.myAcopladoAsientosModiForm Is Nothing Then
                Me.myAcopladoAsientosModiForm.SuspendLayout()

                DesacoplarFormularioDeControl(Me.uxpnlAcoplarFormulario, Me.myAcopladoAsientosModiForm)
            End If

            Me.myAcopladoAsientosModiForm = New ContabilidadAsientosModiForm()

            Me.myAcopladoAsientosModiForm.SuspendLayout()
            myCurrentRow = CogeRegistroActual(Me.myDataGridView)

            Me.myAcopladoAsientosModiForm.IdSociedad = Me.uxfltSociedad.Valor

            If uxfltEjercicio.Checked Then
                Me.myAcopladoAsientosModiForm.IdEjercicio = Me.uxfltEjercicio.Valor
            End If

            ' IdAsiento is read from the current row of myDataGridView.
            If Not myCurrentRow Is Nothing AndAlso tipoApertura = TipoAperturaFormularioModificacion.Modificacion Then
                Me.myAcopladoAsientosModiForm.Id = myCurrentRow("IdAsiento")
            End If

            ' Keeps the docked form open after a save so the user can go on editing beside the
            ' grid.
            Me.myAcopladoAsientosModiForm.CerrarFormularioAlGuardar = False

            AcoplarFormularioAControl(Me.uxpnlAcoplarFormulario, Me.myAcopladoAsientosModiForm, True, False)


            Me.myAcopladoAsientosModiForm.ResumeLayout()

            Me.uxpnlAcoplarFormulario.ResumeLayout()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub AcopladoAsientosModiForm_FinGuardado(sender As Object, e As System.EventArgs) Handles myAcopladoAsientosModiForm.FinGuardado
        ' After the docked form saves, only the rows of the saved entry are reloaded, keyed by
        ' IdAsientoLinea and passed as @CadenaIdsAsiento; then the grid is repainted.
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Actualiza una fila, pintamos grid y si el MODI que envió la señal está en modo Modificacion lo redefinimos
            ActualizaGridVariosRegistros(uxgrd, Me.ProcSelect, "IdAsientoLinea", "@CadenaIdsAsiento", myAcopladoAsientosModiForm.Id)
            PintaGrid()
            Me.Cursor = Cursors.Default

            ' The redock uses the default opening type, so the replacement form is created without
            ' an Id.
            If myAcopladoAsientosModiForm.TipoApertura = TipoAperturaFormularioModificacion.Modificacion Then
                AcoplarFormularioModificacion()
            End If

        Catch ex As Exception
            ' Restores the cursor on failure so the wait cursor does not stay on screen.
            Me.Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the rows of the given entry id, repaints the grid and rebuilds the docked form
    ''' with the default opening type.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        Try
            ActualizaGridVariosRegistros(uxgrd, Me.ProcSelect, "IdAsientoLinea", "@CadenaIdsAsiento", id)
            PintaGrid()
            AcoplarFormularioModificacion()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Any cell click loads the current row's entry into a new docked edit form.
    ''' </summary>
    Private Sub uxgrd_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Try
            AcoplarFormularioModificacion(TipoAperturaFormularioModificacion.Modificacion)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adding or removing columns, a new data source, sorting and view changes all repaint the
    ''' grid. Colours depend on row order and on the columns present, so they must be worked out
    ''' again after each of these.
    ''' </summary>
    Private Sub uxgrd_ColumnAdded(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles uxgrd.ColumnAdded
        PintaGrid()
    End Sub

    Private Sub uxgrd_ColumnRemoved(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles uxgrd.ColumnRemoved
        PintaGrid()
    End Sub

    Private Sub uxgrd_DataSourceChanged(sender As Object, e As System.EventArgs) Handles uxgrd.DataSourceChanged
        PintaGrid()
    End Sub

    Private Sub uxgrd_Sorted(sender As Object, e As System.EventArgs) Handles uxgrd.Sorted
        PintaGrid()
    End Sub

    Private Sub uxMenuGrid_VistaModificada(sender As Object, e As System.EventArgs) Handles uxMenuGrid.VistaModificada
        PintaGrid()
    End Sub


    Private Sub uxcmbSociedad_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            Me.uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxfltSociedad.Valor)

            Me.uxfltEjercicio.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Decides whether the docked edit form is shown, based on the selected fiscal year's
    ''' ModoVisualizacionLibroDiario column.
    ''' </summary>
    Private Sub uxfltEjercicio_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxfltEjercicio.SelectedValueChanged
        Dim myRegistroActual As DataRow

        Try
            ' When the hide flag is set, the show flag is forced to False but the panel is not
            ' refreshed here; it changes on the next AcoplarFormularioModificacion call.
            If bOcultarFormularioModificacionAsientos Then
                bMostrarFormularioModificacionAsientos = False
            Else
                myRegistroActual = CogeRegistroActual(Me.uxfltEjercicio.ComboBox)
                ' With no fiscal year selected, both the show flag and the panel stay as they
                ' were.
                If Not myRegistroActual Is Nothing Then
                    bMostrarFormularioModificacionAsientos = CBool(myRegistroActual("ModoVisualizacionLibroDiario"))
                    AcoplarFormularioModificacion()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
