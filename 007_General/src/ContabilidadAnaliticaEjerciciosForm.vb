''' <summary>
''' Shows accounting exercises in a grid that can be filtered by a range of years, with the new,
''' modify and delete buttons taken off the toolbar. Each remaining toolbar button gets its handler
''' delegate in its Tag. The current row's IdSociedad and IdEjercicio open the chart-of-accounts or
''' general-ledger form as MDI children. The files panel is routed to an override that packs owner
''' ids and names from the grid into search properties before handing control to the base handler.
''' Record loading and custom deletion are left empty.
''' </summary>
Public Class ContabilidadAnaliticaEjerciciosForm

    Public Property IdTiposPropietariosArchivosEjercicios As Integer

    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer

    Public Property IdTipoPropietarioContabilidad As Integer

    Public Overrides Sub PreInicializacion()
        Try
            ' The custom format and up/down spinner make both pickers choose a year only, which
            ' matches CogeInformacionFiltros reading just the Year part of each value.
            uxfltAños.DateTimePickerDesde.CustomFormat = "yyyy"
            uxfltAños.DateTimePickerHasta.CustomFormat = "yyyy"
            uxfltAños.DateTimePickerDesde.ShowUpDown = True
            uxfltAños.DateTimePickerHasta.ShowUpDown = True

            ' The list is meant for browsing and for opening related forms, so the buttons for
            ' creating, modifying and deleting records are taken off the general toolbar.
            Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
            Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
            Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        Try
            MyBase.EstablecerManejadoresAcciones()

            ' The base setup runs first, then each button's Tag is given the handler for its
            ' action.
            uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
            uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
            uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
            uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
            uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
            uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
            uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
            uxToolStripButtonCuentasContables.Tag = New EventHandler(AddressOf CuentasContables)
            uxToolStripButtonVerLibroMayor.Tag = New EventHandler(AddressOf VerLibroMayor)

            ' Clicks on the files panel are sent to the myBotonPanelArchivos_Click override below,
            ' so the properties are filled in before the base logic runs.
            Me.InformacionArchivos.Delegado = New Recursos.ModuloArchivos.GestorArchivos2.AccionDelegate(AddressOf myBotonPanelArchivos_Click)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub myBotonPanelArchivos_Click(sender As Object, e As System.EventArgs)
        Dim rwActual As DataRow = Nothing
        Dim rowActualSeleccionado As DataGridViewRow
        Try

            ' The row of the first selected cell is used. With no selection, rwActual stays
            ' Nothing and the message below ends the method.
            If uxgrd.SelectedCells.Count > 0 Then : rowActualSeleccionado = uxgrd.Rows(uxgrd.SelectedCells.Item(0).RowIndex) : rwActual = Recursos.Comun.ControlUX.CogeRegistro(rowActualSeleccionado)
            End If
            If rwActual Is Nothing Then : MsgBox("Seleccione un registro.", MsgBoxStyle.Information) : Return : End If

            ' The owner ids and names are built as comma-separated lists from the grid's
            ' NombreIdRegistro and "Nombre" columns.
            Dim PropiedadesDatos As New Recursos.ModuloArchivos.PropiedadesDatosBusqueda() With {.IdTipoPropietario = Me.IdTiposPropietariosArchivosEjercicios, _
                            .CadenaIdsPropietario = Recursos.Comun.ControlUX.CreaListaEnteros(uxgrd, Me.NombreIdRegistro, ",", True), _
                            .CadenaNombresPropietario = Recursos.Comun.ControlUX.CreaListaEnteros(uxgrd, "Nombre", ",", True)}

            PropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietarioArchivosTipos
            Dim listaPropiedades = New List(Of Recursos.ModuloArchivos.PropiedadesDatosBusqueda)
            listaPropiedades.Add(PropiedadesDatos)
            ' The single-item list must be assigned before the base handler is called, because
            ' that call follows right after.
            InformacionArchivos.ListaPropiedadesArchivoForm = listaPropiedades
            MyBase.myBotonPanelArchivos_Click(sender, e)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub CuentasContables(sender As Object, e As EventArgs)
        Dim rwActual As DataRow
        ' The form is created before the selection check, so it is built but never shown when no
        ' row is current.
        Dim Form As New ContabilidadAnaliticaCuentasContablesForm
        Try
            rwActual = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)
            If rwActual Is Nothing Then : MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación") : Return : End If

            Form.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ' The accounts form opens for the current row's company and exercise.
            Form.IdSociedad = rwActual("IdSociedad")
            Form.IdEjercicio = rwActual("IdEjercicio")
            Form.Show()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub VerLibroMayor(sender As Object, e As EventArgs)
        Dim rwActual As DataRow
        Dim Form As New ContabilidadAnaliticaLibroMayorForm
        Try
            rwActual = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)
            If rwActual Is Nothing Then : MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro mayor") : Return : End If

            ' The ledger form uses the same two keys as CuentasContables.
            Form.IdSociedad = rwActual("IdSociedad")
            Form.IdEjercicio = rwActual("IdEjercicio")
            Form.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            Form.Show()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function CogeFormularioAccion(tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' The same edit form is returned whatever tipoAccion is passed.
        Dim formaccion As New ContabilidadEjerciciosModiForm
        Return formaccion
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            ' The year parameters are added only when the range filter is checked. cadenaFiltrado
            ' is never changed here.
            If uxfltAños.Checked Then
                parametros.Add("@AñoDesde", uxfltAños.DateTimePickerDesde.Value.Year)
                parametros.Add("@AñoHasta", uxfltAños.DateTimePickerHasta.Value.Year)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CargarDatos(id As Object) As Object
        ' No record is loaded per id.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' No precondition blocks deletion, because the check always passes.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(id As Integer)
    End Sub

End Class
