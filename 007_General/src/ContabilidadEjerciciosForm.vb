' Lists accounting ejercicios with an optional year-range filter and opens related MDI child forms
' for the selected grid row. Toolbar buttons carry their handlers in their Tag. Most handlers read
' the current row, stop with a message when there is none, pass IdSociedad and IdEjercicio to a
' new form and show it under the global main form. The close and undo-close forms are kept in
' WithEvents fields, so when one of them closes the grid is refreshed for that form's IdEjercicio.
' The three Id properties are read by the archive panel and the close check, and nothing in this
' class sets them.
Imports Recursos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Public Class ContabilidadEjerciciosForm

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field unhooks the previous one, so only the most
    ''' recently opened close form refreshes the grid when it closes. The same holds for the
    ''' undo-close form below.
    ''' </summary>
    Private WithEvents myContabilidadEjerciciosCierreForm As ContabilidadEjerciciosCierreForm
    Private WithEvents myContabilidadEjerciciosCierreDeshacerForm As ContabilidadEjerciciosCierreDeshacerForm

    ''' <summary>
    ''' Passed to the archive search as the owner type.
    ''' </summary>
    Public Property IdTiposPropietariosArchivosEjercicios As Integer
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    ''' <summary>
    ''' Passed to the account-completeness check that CierreContable runs before closing.
    ''' </summary>
    Public Property IdTipoPropietarioContabilidad As Integer


    ''' <summary>
    ''' Shows both pickers as year-only spinners. This works because CogeInformacionFiltros reads
    ''' only the Year of each value, so the hidden month and day parts never reach the query.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            uxfltAños.DateTimePickerDesde.CustomFormat = "yyyy"
            uxfltAños.DateTimePickerHasta.CustomFormat = "yyyy"
            uxfltAños.DateTimePickerDesde.ShowUpDown = True
            uxfltAños.DateTimePickerHasta.ShowUpDown = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The base setup runs first. Each button's Tag then holds an EventHandler instead of being
    ''' subscribed directly.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        Try
            MyBase.EstablecerManejadoresAcciones()

            ' Botonera General
            uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
            uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
            uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
            uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
            uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

            ' Botonera Datos
            uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
            uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

            'Botonera Otros
            uxToolStripButtonCuentasContables.Tag = New EventHandler(AddressOf CuentasContables)
            uxToolStripButtonCuentasContablesSaldos.Tag = New EventHandler(AddressOf CuentasContablesSaldos)
            uxToolStripButtonVerLibroDiario.Tag = New EventHandler(AddressOf VerLibroDiario)
            uxToolStripButtonVerLibroMayor.Tag = New EventHandler(AddressOf VerLibroMayor)
            uxToolStripButtonCierre.Tag = New EventHandler(AddressOf CierreContable)
            uxToolStripButtonDeshacerCierre.Tag = New EventHandler(AddressOf DeshacerCierreContable)
            uxToolStripButtonAsientosPlantillas.Tag = New EventHandler(AddressOf VerAsientosPlantillas)
            uxToolStripButtonArbolCuentas.Tag = New EventHandler(AddressOf VerArbolCuentas)
            'Botonera Archivos
            Me.InformacionArchivos.Delegado = New ModuloArchivos.GestorArchivos2.AccionDelegate(AddressOf myBotonPanelArchivos_Click)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Needs at least one selected cell. It builds a single search entry from the owner type,
    ''' comma-joined lists taken from the grid's id and "Nombre" columns, and the specific field id.
    ''' It then stores the entry as a one-item list and hands off to the base click handler.
    ''' </summary>
    Public Overrides Sub myBotonPanelArchivos_Click(sender As Object, e As EventArgs)
        Dim myRegistro As DataRow = Nothing
        Try
            ' The row comes from the first selected cell rather than the current row. The count
            ' check prevents an out-of-range index when nothing is selected.
            If uxgrd.SelectedCells.Count > 0 Then
                myRegistro = CogeRegistro(uxgrd.Rows(uxgrd.SelectedCells(0).RowIndex))
            End If

            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information)
                Return
            End If

            Dim myPropiedadesBusqueda As New ModuloArchivos.PropiedadesDatosBusqueda
            With myPropiedadesBusqueda
                .IdTipoPropietario = IdTiposPropietariosArchivosEjercicios
                .CadenaIdsPropietario = Comun.ControlUX.CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)
                .CadenaNombresPropietario = Comun.ControlUX.CreaListaEnteros(uxgrd, "Nombre", ",", True)
                .IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
            End With

            Dim myLista As New List(Of ModuloArchivos.PropiedadesDatosBusqueda)
            myLista.Add(myPropiedadesBusqueda)

            Me.InformacionArchivos.ListaPropiedadesArchivoForm = myLista

            MyBase.myBotonPanelArchivos_Click(sender, e)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other viewers, it does not set BuscarAlIniciar, so the ledger form opens without
    ''' an automatic search.
    ''' </summary>
    Public Sub VerLibroMayor(ByVal sender As Object, ByVal e As EventArgs)
        ' The form is created before the selection check. When no row is selected, the instance is
        ' simply discarded without being shown.
        Dim myForm As New ContabilidadLibroMayorForm
        Try
            Dim myRegistro As DataRow = CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro mayor")
                Return
            End If

            With myForm
                .IdSociedad = CType(myRegistro("IdSociedad"), Integer)
                .IdEjercicio = CType(myRegistro("IdEjercicio"), Integer)
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Sub VerLibroDiario(ByVal sender As Object, ByVal e As EventArgs)
        Dim myForm As New ContabilidadAsientosForm
        Try
            Dim myRegistro As DataRow = CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro diario")
                Return
            End If
            With myForm
                .IdSociedad = CType(myRegistro("IdSociedad"), Integer)
                .IdEjercicio = CType(myRegistro("IdEjercicio"), Integer)
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .BuscarAlIniciar = True
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Sub VerAsientosPlantillas(ByVal sender As Object, ByVal e As EventArgs)
        Dim myForm As New ContabilidadAsientosPlantillasForm
        Try
            Dim myRegistro As DataRow = CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver plantillas de asientos")
                Return
            End If
            With myForm
                .IdSociedad = CType(myRegistro("IdSociedad"), Integer)
                .IdEjercicio = CType(myRegistro("IdEjercicio"), Integer)
                ' Fixes the template type to Ejercicio, so the template form works on the selected
                ' ejercicio and not on another template type.
                .TipoAsientoPlantilla = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio
                .BuscarAlIniciar = True
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The selected row only guards the action. IdSociedad comes from the sociedad filter, and the
    ''' ejercicio list is built from the IdEjercicio column across the grid, not just the selected
    ''' row.
    ''' </summary>
    Public Sub VerArbolCuentas(ByVal sender As Object, ByVal e As EventArgs)
        Dim myForm As New ContabilidadArbolDeCuentasForm
        Try
            Dim myRegistro As DataRow = CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver arbol de cuentas contables")
                Return
            End If

            myForm.IdSociedad = CInt(uxfltSociedad.Valor)
            myForm.CadenaIdsEjercicios = Comun.ControlUX.CreaListaEnteros(uxgrd, Me.uxColumnIdEjercicio.DataPropertyName, ",")
            myForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            myForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new ContabilidadEjerciciosModiForm whatever the value of tipoAccion, so new, view
    ''' and modify all use the same edit form.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        Dim myFormModi As Comun.ControlUX.GalvaraFormModi20 = New ContabilidadEjerciciosModiForm
        Return myFormModi
    End Function

#Region "Filtros"

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            If uxfltAños.Checked Then
                parametros.Add("@AñoDesde", uxfltAños.DateTimePickerDesde.Value.Year)
                parametros.Add("@AñoHasta", uxfltAños.DateTimePickerHasta.Value.Year)
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region 'Funciones para implementar en los formularios de búsqueda
#Region "Funciones para implementar en los formularios de detalle"

    ''' <summary>
    ''' The detail-form hooks return or do nothing here.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    ''' <summary>
    ''' Always True, so this form adds no condition of its own before a delete.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

#End Region 'Funciones para implementar en los formularios de detalle

    ''' <summary>
    ''' Opens the chart of accounts for the selected row's sociedad and ejercicio, searching on
    ''' open.
    ''' </summary>
    Private Sub CuentasContables(sender As Object, e As EventArgs)
        Dim myForm As New ContabilidadCuentasContablesForm
        Try
            ' Obtiene el registro activo
            Dim myRegistro As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Return
            End If
            myForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            myForm.IdSociedad = CType(myRegistro("IdSociedad"), Integer)
            myForm.IdEjercicio = CType(myRegistro("IdEjercicio"), Integer)
            myForm.BuscarAlIniciar = True
            myForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as CuentasContables, for the balances form.
    ''' </summary>
    Public Sub CuentasContablesSaldos(ByVal sender As Object, ByVal e As EventArgs)
        Dim myForm As New ContabilidadCuentasContablesSaldosForm
        Try
            Dim myRegistro As DataRow = CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro diario")
                Return
            End If
            With myForm
                .IdSociedad = CType(myRegistro("IdSociedad"), Integer)
                .IdEjercicio = CType(myRegistro("IdEjercicio"), Integer)
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .BuscarAlIniciar = True
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs three checks in order: a row is selected, its closed text is exactly "No", and the
    ''' shared account check passes. Only then does it open the close form through the WithEvents
    ''' field.
    ''' </summary>
    Private Sub CierreContable(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim myRegistro As DataRow = CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Cerrar ejercicio")
                Return
            End If

            ' The comparison is exact, so "Sí" or any other text blocks the close. A DBNull value
            ' makes CStr throw, and the exception ends up in Log.
            If CStr(myRegistro(uxColumnCerradoTexto.DataPropertyName)) <> "No" Then
                MsgBox("Seleccione un ejercicio abierto.", MsgBoxStyle.Information, "Cerrar ejercicio")
                Return
            End If

            ' The ejercicio id is passed as a string together with IdTipoPropietarioContabilidad.
            ' If the check returns False, the close form is never created.
            If Not General.ComunGeneral.Otros.ContabilidadComprobacionCuentasContables(IdTipoPropietarioContabilidad, CStr(myRegistro(uxColumnIdEjercicio.DataPropertyName))) Then
                MsgBox("No ha introducido todas las cuentas contables necesarias para cerrar el ejercicio.", MsgBoxStyle.Exclamation, "Cerrar ejercicio")
                Return
            End If

            myContabilidadEjerciciosCierreForm = New ContabilidadEjerciciosCierreForm
            myContabilidadEjerciciosCierreForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            myContabilidadEjerciciosCierreForm.IdEjercicio = CType(myRegistro("IdEjercicio"), Integer)
            myContabilidadEjerciciosCierreForm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors CierreContable but requires the closed text to be exactly "Sí". No account check
    ''' runs before undoing a close.
    ''' </summary>
    Private Sub DeshacerCierreContable(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim myRegistro As DataRow = CogeRegistroActual(uxgrd)
            If myRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Deshacer cierre")
                Return
            End If

            If CStr(myRegistro(uxColumnCerradoTexto.DataPropertyName)) <> "Sí" Then
                MsgBox("Seleccione un ejercicio cerrado.", MsgBoxStyle.Information, "Deshacer cierre")
                Return
            End If

            ' Storing the instance in the WithEvents field is what makes its FormClosed handler
            ' below fire.
            myContabilidadEjerciciosCierreDeshacerForm = New ContabilidadEjerciciosCierreDeshacerForm
            myContabilidadEjerciciosCierreDeshacerForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            myContabilidadEjerciciosCierreDeshacerForm.IdEjercicio = CType(myRegistro("IdEjercicio"), Integer)
            myContabilidadEjerciciosCierreDeshacerForm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the grid for the closed form's IdEjercicio whenever the form closes, whether or
    ''' not a close was carried out.
    ''' </summary>
    Private Sub myContabilidadEjerciciosCierreForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles myContabilidadEjerciciosCierreForm.FormClosed
        Try
            ActualizaGrid((CType(sender, ContabilidadEjerciciosCierreForm).IdEjercicio))
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same refresh after the undo-close form closes, so the row's closed text is reloaded.
    ''' </summary>
    Private Sub myContabilidadEjerciciosCierreDeshacerForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles myContabilidadEjerciciosCierreDeshacerForm.FormClosed
        Try
            ActualizaGrid((CType(sender, ContabilidadEjerciciosCierreDeshacerForm).IdEjercicio))
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
