Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones
Imports General.ComunGeneral.Otros

''' <summary>
''' Search screen for card statement due dates. It adds delete-with-entry and the view, generate and
''' remove entry actions to the base search form.
''' </summary>
Public Class CuentasTesoreriaExtractosVencimientosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20
#Region "Propiedades"
    Private _IdSociedad As Integer
    Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal value As Integer)
            _IdSociedad = value
        End Set
    End Property

    Private _IdTesoreriaExtractoTarjeta As Integer
    Property IdTesoreriaExtractoTarjeta() As Integer
        Get
            Return _IdTesoreriaExtractoTarjeta
        End Get
        Set(ByVal value As Integer)
            _IdTesoreriaExtractoTarjeta = value
        End Set
    End Property

    Private _TipoPropietarioContabilidad As Integer
    Property TipoPropietarioContabilidad() As Integer
        Get
            Return _TipoPropietarioContabilidad
        End Get
        Set(ByVal value As Integer)
            _TipoPropietarioContabilidad = value
        End Set
    End Property
#End Region
#Region "Inicialización"
    Public Sub New()
        ' This value is passed to every accounting call in this form (check, load, list,
        ' generate).
        TipoPropietarioContabilidad = 41
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Añada cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Se llama en el método New del formulario descendiente, después de InicializarComponentes()
    ''' </summary>
    ''' <remarks>Establecer en el código las propiedades de los controles y objetos</remarks>
    Public Overrides Sub PreInicializacion()
        ' Filters start on the current month and year. The designer limits month to 1–12 and year
        ' to 1900–2078.
        uxfltMes.Valor = Today.Month
        uxfltAño.Valor = Today.Year
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Me.Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Me.Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)
        uxToolStripButtonVerAsiento.Tag = New EventHandler(AddressOf VerAsiento)
        uxToolStripButtonGenerarAsiento.Tag = New EventHandler(AddressOf GenerarAsiento)
        uxToolStripButtonEliminarAsiento.Tag = New EventHandler(AddressOf EliminarAsiento)
    End Sub

    ''' <summary>
    ''' Se llama en el evento Me.Shown, para inicializar el formulario con valores
    ''' </summary>
    ''' <remarks>Algo que hay que hacer DESPUES de mostrar la pantalla. Suele usarse para CARGAR DATOS</remarks>
    Public Overrides Sub PostInicializacion()
        Try
            ' When a company is preset, the combo is fixed to it and locked.
            If IdSociedad > 0 Then
                PonerValor(IdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If
            ' When opened for one statement, its filter is fixed and checked, and the search runs
            ' straight away.
            If IdTesoreriaExtractoTarjeta > 0 Then
                uxfltExtractos.Valor = IdTesoreriaExtractoTarjeta
                Dim dr As DataRow

                ' This loop only finds the description to show. If no row matches, the text is
                ' left unchanged, but Valor is already set.
                For Each dr In uxfltExtractos.DataTable.Rows
                    If CInt(dr("IdTesoreriaExtractoTarjeta")) = IdTesoreriaExtractoTarjeta Then
                        uxfltExtractos.TextoTextBox = CStr(dr("Descripcion"))
                    End If
                Next

                uxfltExtractos.Checked = True
                uxfltExtractos.Enabled = False
                Busqueda()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region
#Region "Eventos de Filtros: Buscar"



    Private Sub uxfltSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        ' Parameters are cleared first so they do not pile up on each change. @Tarjeta = 1 matches
        ' the designer parameter for the card list.
        uxfltTarjetas.ParametrosSelect.Parametros.Clear()
        uxfltTarjetas.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
        uxfltTarjetas.ParametrosSelect.Parametros.Add("@Tarjeta", 1)
        uxfltTarjetas.CargaDatosAhora()
    End Sub

    Private Sub uxfltTesoreria_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTarjetas.SelectedValueChanged
        ' A new card invalidates the chosen statement, so that filter is unchecked and emptied
        ' before its list reloads for the card.
        uxfltExtractos.Checked = False
        uxfltExtractos.TextoTextBox = String.Empty
        uxfltExtractos.ParametrosSelect.Parametros.Clear()
        uxfltExtractos.ParametrosSelect.Parametros.Add("@IdTesoreria", uxfltTarjetas.Valor)
        uxfltExtractos.CargaDatos()
    End Sub
#End Region
#Region "Eventos del grid"
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _gEjecutarProc As Datos.GestorParametros = New Datos.GestorParametros
        Dim _drActual As DataRow
        Dim _rContabilidadPermitirModificacion As ContabilidadPermitirModificacionRegistroResultado = Nothing
        Dim _Asiento As ContabilidadAsiento = Nothing
        Dim _Mensaje As String
        Try
            If bComprobarBloqueoRegistros Then
                If ComprobarBloqueo(Recursos.Comun.ControlUX.TipoAccionEstandarFormulario.Eliminar) Then
                    Exit Sub
                End If
            End If

            _drActual = CogeRegistroActual(uxgrd)

            'Comprobar si se puede borrar.
            If _drActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            Else
                ' A row that is open in another form cannot be deleted.
                If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", _drActual) Then
                    Exit Sub
                End If
            End If

            'Comprobar si se puede modificar el registro en función del cierre contable
            _rContabilidadPermitirModificacion = ContabilidadPermitirModificacionRegistro(_drActual.Item(uxColumnIdSociedad.DataPropertyName), CDate(Recursos.Comun.Datos.IsNullOrNothing(_drActual.Item(uxColumnFechaPago.DataPropertyName), "01/01/1900")).Year, _
                                                                                          ContabilidadPermitirModificacionRegistroTipoAccion.Eliminar, 0, 0, TipoPropietarioContabilidad, _
                                                                                          _drActual.Item(uxColumnIdTesoreriaExtractoTarjetaVencimiento.DataPropertyName), CDate(Recursos.Comun.Datos.IsNullOrNothing(_drActual.Item(uxColumnFechaPago.DataPropertyName), "01/01/1900")), Date.MinValue)
            ' The closing check above uses the payment date. An unpaid row has no payment date, so
            ' it is checked as of 01/01/1900 with year 1900.
            If Not _rContabilidadPermitirModificacion.bPermitirModificacion Then
                MsgBox(_rContabilidadPermitirModificacion.sCausa, MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            'informacion del asiento contable
            _Asiento = ContabilidadCargarAsiento(TipoPropietarioContabilidad, _drActual.Item(uxColumnIdTesoreriaExtractoTarjetaVencimiento.DataPropertyName))

            '#3949 - [ERP]: Contabilidad en vencimientos de extractos de tarjeta 
            'Si se va a eliminar un registro con asiento relacionado, lanzar el mensaje de aviso
            If _Asiento.iIdAsiento > 0 And _Asiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                ' This warning appears only when an entry exists and the work mode is automatic
                ' generation. In any other mode the entry is not deleted with the row.
                _Mensaje = "El registro seleccionado tiene un asiento relacionado. Al eliminarlo se eliminará también el asiento. ¿Confirma la eliminación del registro?"
            Else
                _Mensaje = "¿Confirma la eliminación del registro?"
            End If

            If MsgBox(_Mensaje, MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Confirmación") = MsgBoxResult.Yes Then
                ' ComprobacionEliminar always returns True in this form.
                If ComprobacionEliminar() Then
                    Me.Cursor = Cursors.WaitCursor
                    'Eliminar el asiento relacionado si existe
                    If _Asiento.iIdAsiento > 0 And _Asiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                        'Eliminar el asiento en la tabla de asientos
                        Execute("up_cb_Asientos_Delete", "@IdAsiento", _Asiento.iIdAsiento, "@IdIdentidad", GLOBAL_IdIdentidad)
                    End If

                    ' This runs only after the linked accounting entry has been deleted. If that
                    ' delete throws, the catch logs the error and this row is left in place.
                    Execute(ProcDelete, NombreId, _drActual(NombreIdRegistro), "@IdIdentidad", GLOBAL_IdIdentidad)

                    ' The database row is already gone at this point. Delete plus AcceptChanges
                    ' removes it from the table without sending another change.
                    _drActual.Delete()
                    myDataTable.AcceptChanges()
                    ActualizaContador()
                    Me.Cursor = Cursors.Default
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Log(ex, Me, True, "No se ha podido borrar el registro.")
        End Try
    End Sub
#End Region
#Region "Notificación: GalvaraFormBusqueda"
    'Desarrollar los miembros que correspondan para el correcto funcionamiento del formulario de búsqueda
    ''' <summary>
    ''' Devuelve el formulario descendiente de detalle puesto en modo Nuevo.
    ''' </summary>
    ''' <param name="tipoAccion">Tipo COn los posibles valores de acciones sobre un registro</param>
    ''' <returns>Devuelve un System.Windows.Form</returns>
    ''' <remarks></remarks>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        Dim frmModi As New CuentasTesoreriaExtractosVencimientosModiForm
        frmModi.IdSociedad = IdSociedad
        ' The detail form gets the statement only when its filter is checked. It receives the
        ' filter's current value.
        If uxfltExtractos.Checked Then
            frmModi.IdTesoreriaExtractoTarjeta = CInt(uxfltExtractos.Valor)
        End If

        Return frmModi
    End Function

    ''' <summary>
    ''' Establece los parámetros de filtrado y cadena descripción de cada filtro para el select de la carga de datos. 
    ''' </summary>
    ''' <param name="parametros">Representa el gestor de parámetros que se pasará al procedimiento de carga.</param>
    ''' <param name="cadenaFiltrado">Representa las descripciones de los filtros que se visualizarán en la barra de estado.</param>
    ''' <remarks></remarks>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    ''' <summary>
    ''' Función para personalizar la carga de datos, es útil cuando hay un resultado de más de una tabla.
    ''' </summary>
    ''' <param name="Id"></param>
    ''' <remarks>Devolverá un DataSet con los diferentes resultados. En el primer .Tables (0) el que cargará el formulario
    ''' </remarks>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Se inserta después de la carga de datos.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub DespuesCargarDatos()
        ' The grid is repainted after every load because reloading drops the row colours.
        PintarGrid()
    End Sub

    'base
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub
#End Region
#Region "Funciones complementarias"
    Private Sub PintarGrid()
        Try
            uxgrd.SuspendLayout()
            Dim _dr As DataGridViewRow
            For Each _dr In uxgrd.Rows
                ' Rows with a non-zero pending amount get the "No pagado" legend colour. Other
                ' rows keep the default, which matches the white "Pagado" swatch. The column is
                ' hidden but still bound, so its value is available.
                If CDec(_dr.Cells(uxColumnImportePendiente.Name).Value) <> 0 Then
                    PintarFilaGrid(_dr, uxlblNoPagadoColor.BackColor, Recursos.Comun.ControlUX.TipoColor.Fondo)
                End If
            Next
            uxgrd.ResumeLayout()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub VerAsiento(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sListaIds As String = String.Empty
        Dim sCadenaIdsAsientos As String = String.Empty

        Try
            ' Builds the comma-separated ids of the grid rows, which are then mapped to their
            ' accounting entries.
            sListaIds = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)
            'Obtener la cadena con los asientos
            sCadenaIdsAsientos = ContabilidadCrearCadenaAsientos(TipoPropietarioContabilidad, sListaIds)

            ' Visualizacion del asiento relacionado, si existe.
            ContabilidadVerAsientos(sCadenaIdsAsientos, True)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub GenerarAsiento(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sListaIds As String

        Try
            sListaIds = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)
            ContabilidadGenerarModificarAsientos(Me, TipoPropietarioContabilidad, sListaIds, True, True)
            ' The same rows are reloaded by id so the entry number, date and description columns
            ' show the generated values.
            ActualizaGridVariosRegistros(uxgrd, ProcSelect, NombreIdRegistro, "@CadenaIdsTesoreriaExtractoTarjetaVencimiento", sListaIds)


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Log(ex, Me)
        End Try

    End Sub

    Private Sub EliminarAsiento(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sListaIds As String

        Try
            ' Entries are taken from the grid's IdAsiento column. The same rows are then reloaded
            ' so the entry columns clear.
            ContabilidadEliminarAsientos(uxgrd, "IdAsiento", True)

            sListaIds = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)
            ActualizaGridVariosRegistros(uxgrd, ProcSelect, NombreIdRegistro, "@CadenaIdsTesoreriaExtractoTarjetaVencimiento", sListaIds)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region
End Class
