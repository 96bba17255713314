Imports Recursos

Partial Public Class ContabilidadAsientosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Variables y Propiedades Privadas y/o Protegidas"

    ''' <summary>
    ''' The docked entry editor. AcoplarFormularioModificacion shows or hides it from
    ''' bMostrarFormularioModificacionAsientos, and it is docked again after every load, toggle and
    ''' delete.
    ''' </summary>
    Private WithEvents myAcopladoAsientosModiForm As ContabilidadAsientosModiForm

#End Region

#Region "Propiedades Públicas"

    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

    Public Property IdEjercicio() As Integer
        Get
            Return iIdEjercicio
        End Get
        Set(ByVal value As Integer)
            iIdEjercicio = value
        End Set
    End Property

    Public Property NumeroAsientoDesde() As Integer
        Get
            Return iNumeroAsientoDesde
        End Get
        Set(ByVal value As Integer)
            iNumeroAsientoDesde = value
        End Set
    End Property

    Public Property NumeroAsientoHasta() As Integer
        Get
            Return iNumeroAsientoHasta
        End Get
        Set(ByVal value As Integer)
            iNumeroAsientoHasta = value
        End Set
    End Property

    Public Property FiltrarSoloPorCadenaIdsAsientos() As Boolean
        Get
            Return bFiltrarSoloPorCadenaIdsAsientos
        End Get
        Set(ByVal value As Boolean)
            bFiltrarSoloPorCadenaIdsAsientos = value
        End Set
    End Property

    Public Property CadenaIdsAsientos() As String
        Get
            Return sCadenaIdsAsientos
        End Get
        Set(ByVal value As String)
            sCadenaIdsAsientos = value
        End Set
    End Property

    Public Property CodigoCuentaContableDesde() As String
        Get
            Return sCodigoCuentaContableDesde
        End Get
        Set(ByVal value As String)
            sCodigoCuentaContableDesde = value
        End Set
    End Property

    Public Property CodigoCuentaContableHasta() As String
        Get
            Return sCodigoCuentaContableHasta
        End Get
        Set(ByVal value As String)
            sCodigoCuentaContableHasta = value
        End Set
    End Property

    Public Property OcultarFiltros() As Boolean
        Get
            Return bOcultarFiltros
        End Get
        Set(ByVal value As Boolean)
            bOcultarFiltros = value
        End Set
    End Property

    Public Property BuscarAlIniciar() As Boolean
        Get
            Return bBuscarAlIniciar
        End Get
        Set(ByVal value As Boolean)
            bBuscarAlIniciar = value
        End Set
    End Property

    Public Property IdTipoPropietarioArchivos() As Integer
        Get
            Return iIdTipoPropietarioArchivos
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietarioArchivos = value
        End Set
    End Property

    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
        Get
            Return iIdCampoEspecificoTipoPropietarioArchivosTipos
        End Get
        Set(ByVal value As Integer)
            iIdCampoEspecificoTipoPropietarioArchivosTipos = value
        End Set
    End Property

    ''' <summary>
    ''' Oculta el formulario de modificación (útil si esta ventana se llama como un formulario de detalle, y no se quiere ver más que los asientos, y no la información de el asiento seleccionado).
    ''' </summary>
    ''' <remarks>Debe definirse antes de la llamada al método PreInicializacion, porque antes de Mostrar(), el formulario de modificación ya debe estar acoplado.</remarks>
    Public Property OcultarFormularioModificacionAsientos() As Boolean
        Get
            Return bOcultarFormularioModificacionAsientos
        End Get
        Set(ByVal value As Boolean)
            bOcultarFormularioModificacionAsientos = value
        End Set
    End Property

#End Region

#Region "Procedimientos"

    ''' <summary>
    ''' Después del evento New(), antes del evento Load().
    ''' Usar para acciones obligatorias que deben ser ejecutadas al crear el formulario.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try

            'Modificaciones iniciales de cara al funcionamiento anterior a 22_09_2014.
            If iIdTipoPropietarioArchivos > 0 Then

                'Si se define un tipo de propietario para archivos, se usan por defecto paneles.
                'Se necesita IdCampoEspecificoTipoPropietarioArchivosTipos, pero podría estar vacío si el módulo de archivos no usase seleccionables.
                'UsarPanel = True definirá por defecto .ConsultarSoloRutasNecesarias = True.
                InformacionArchivos.ModuloArchivosActivo = True
                InformacionArchivos.IdTipoPropietario = iIdTipoPropietarioArchivos
                InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = iIdCampoEspecificoTipoPropietarioArchivosTipos
                InformacionArchivos.UsarPanel = True
                InformacionArchivos.NombreMostrarModuloArchivos = "Descripcion"
                InformacionArchivos.NombreValorModuloArchivos = "IdAsiento"

            End If

            'Elimina la posibilidad de que al ordenar se reagrupe las líneas por IdAsiento.
            myThreadConsulta.DataGridView = Nothing

        Catch ex As System.Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Al inicio de la inicialización estándar del formulario.
    ''' Al final, al inicio de la inicialización estándar del formulario.
    ''' El método encargado de establecer los manejadores predeterminados de eventos de los controles, debe ejecutarse al inicio, para evitar que se repitan los enlaces en la herencia.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        ' Base handlers are set first so this override only replaces button actions. Setting them
        ' again here would attach them twice in the inheritance chain.
        MyBase.EstablecerManejadoresAcciones()

        ' Each toolbar button carries its action in Tag, not through AddHandler. The base search
        ' form invokes the handler stored there.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonRenumerarAsientos.Tag = New EventHandler(AddressOf RenumerarAsientos)
        uxToolStripButtonVisibilidadAsientos.Tag = New EventHandler(AddressOf MostrarOcultarFormularioModificacionAsientos)
        uxToolStripButtonVerLibroMayor.Tag = New EventHandler(AddressOf VerLibroMayor)
        uxToolStripButtonDuplicar.Tag = New EventHandler(AddressOf Duplicar)
        uxToolStripButtonModificarDocumentoOrigen.Tag = New EventHandler(AddressOf ModificarDocumentoOrigen)
        uxToolStripButtonVerDocumentoOrigen.Tag = New EventHandler(AddressOf VerDocumentoOrigen)
        uxToolStripButtonModificarTiposDeDiario.Tag = New EventHandler(AddressOf ModificarTipoDiario)
        uxToolStripButtonImpresionInformes.Tag = New EventHandler(AddressOf ImpresionInformes)

        'No muy adecuado, pero para favorecer la usabilidad.
        AddHandler uxtxtCuentaContableHasta.TextBox.GotFocus, AddressOf uxtxtCuentaContableHasta_GotFocus
        ' Handlers go on the inner TextBox or NumericUpDown because focus lands on that inner
        ' control, not on the wrapping filter control.
        AddHandler uxtxtContrapartidaHasta.TextBox.GotFocus, AddressOf uxtxtContrapartidaHasta_GotFocus
        AddHandler uxnudHaberHasta.NumericUpDown.GotFocus, AddressOf uxnudHaberHasta_GotFocus
        AddHandler uxnudDebeHasta.NumericUpDown.GotFocus, AddressOf uxnudDebeHasta_GotFocus
        AddHandler uxnudNumeroHasta.NumericUpDown.GotFocus, AddressOf uxnudNumeroHasta_GotFocus

    End Sub

    ''' <summary>
    ''' Al final del evento Load().
    ''' Usar para acciones obligatorias tras Load() y previas a las acciones en Load() no obligatorias.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()

        Try

            ' A preset company is applied and then locked, so a caller that opens the window for
            ' one company cannot have the filter widened. Zero means not preset.
            If iIdSociedad > 0 Then
                uxfltSociedad.Checked = True
                Comun.ControlUX.PonerValor(iIdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If
            ' Same rule for the fiscal year: a positive id checks, fills and disables the filter.
            If iIdEjercicio > 0 Then
                uxfltEjercicio.Checked = True
                uxfltEjercicio.Valor = iIdEjercicio
                uxfltEjercicio.Enabled = False
            End If

            ' The number range is applied only when both bounds are positive. If only one is
            ' given, neither is applied and the filter stays unchecked.
            If iNumeroAsientoDesde > 0 And iNumeroAsientoHasta > 0 Then
                uxfltNumeroDesde.Checked = True
                Comun.ControlUX.PonerValor(iNumeroAsientoDesde, uxfltNumeroDesde.NumericUpDown)
                Comun.ControlUX.PonerValor(iNumeroAsientoHasta, uxnudNumeroHasta)
            End If

            ' Both account codes must be present. In Visual Basic an unset (Nothing) string
            ' compares equal to String.Empty, so unset codes skip this block.
            If sCodigoCuentaContableDesde <> String.Empty And sCodigoCuentaContableHasta <> String.Empty Then
                uxfltCuentaContableDesde.Checked = True
                Comun.ControlUX.PonerValor(sCodigoCuentaContableDesde, uxfltCuentaContableDesde.TextBox)
                Comun.ControlUX.PonerValor(sCodigoCuentaContableHasta, uxtxtCuentaContableHasta)
            End If

            ' Hiding filters removes the data bar and then collapses the filter panel via Filtrar.
            ' Attenuation is turned off before that call, so the order of these three lines
            ' matters.
            If bOcultarFiltros = True Then
                Comun.ControlUX.EliminaBarra(uxToolStripDatos)
                'Desactivamos el efecto de atenuación para que no se vea cómo el Splitter central se traslada hasta la posición del filtro.
                RealizarEfectoAtenuacion = False
                Filtrar(Nothing, Nothing)
            End If

            ' The search runs after the presets above, so the first result already honours
            ' company, year, number and account.
            If BuscarAlIniciar = True Then
                Busqueda()
            End If

            ' Docking runs last so the editor binds to the row selected after any initial search.
            ' OcultarFormularioModificacionAsientos must already be set by then.
            AcoplarFormularioModificacion()

        Catch ex As System.Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Acción a realizar al pulsar el botón [Eliminar].
    ''' Manejador controlado automáticamente.
    ''' </summary>
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'Control de bloqueo de registros
            If bComprobarBloqueoRegistros AndAlso ComprobarBloqueo(Comun.ControlUX.TipoAccionEstandarFormulario.Eliminación) Then
                Exit Sub
            End If

            Dim row, rowPropietario As DataRow
            Dim strMensaje As String
            row = Comun.ControlUX.CogeRegistroActual(myDataGridView)
            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If
            ' A row with no id, such as an unsaved one, has nothing to delete, so the method
            ' returns without a message.
            If row(Me.NombreIdRegistro) Is System.DBNull.Value Then Return
            ' An entry that is open elsewhere cannot be deleted. The warning is shown by
            ' AvisoEnUso.
            If Me.AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", row) Then Exit Sub

            ' Looks up which document generated the entry, so the confirmation can name its
            ' origin.
            rowPropietario = Comun.Datos.SelectRegistro("up_cb_Asientos_Select_Propietario", "@IdAsiento", row("IdAsiento"))

            ' An owner id of zero or null means the entry was entered by hand, and the plain
            ' confirmation is used.
            If rowPropietario IsNot Nothing AndAlso Comun.Datos.IsNullOrNothing(rowPropietario("IdPropietario"), 0) > 0 Then
                strMensaje = "Atención. El asiento seleccionado viene de " & rowPropietario("NombreTipoPropietario") & " " & rowPropietario("NombrePropietario") & ". ¿Desea eliminarlo de todas formas?"
            Else
                strMensaje = "¿Confirma la eliminación del registro?"
            End If

            If MsgBox(strMensaje, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                If ComprobacionEliminar() Then
                    Me.Cursor = Cursors.WaitCursor
                    ' The database delete runs before the local table is touched. If it throws,
                    ' the catch logs the error and the grid keeps the rows.
                    Comun.Datos.Execute(Me.ProcDelete, "@IdAsiento", row("IdAsiento"), "@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                    ' Grid rows are entry lines, so every row sharing this IdAsiento is removed,
                    ' not just the selected one.
                    Comun.Datos.EliminaRegistrosDataTable(myDataTable, "IdAsiento", CStr(row(Me.NombreIdRegistro)))
                    ' Commits the removals locally so the table does not keep them as pending
                    ' changes.
                    myDataTable.AcceptChanges()
                    ActualizaContador()
                    Me.Cursor = Cursors.Default
                End If
            End If
            ' Repaint and re-dock run whether or not the user confirmed, so the editor follows the
            ' current selection.
            PintaGrid()
            AcoplarFormularioModificacion()
        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            Comun.ControlErrores.Log(ex, Me, True, "No se ha podido borrar el registro.")
        End Try
    End Sub

    ''' <summary>
    ''' Acción a realizar al pulsar el botón [Renumerar Asientos].
    ''' Manejador controlado automáticamente.
    ''' </summary>
    Public Sub RenumerarAsientos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' The confirmation names the company and year shown in the filter combos.
            If MsgBox("Atención: Se va a proceder a renumerar los asientos de la sociedad " & uxfltSociedad.ComboBox.Text & " del ejercio " & uxfltEjercicio.ComboBox.Text & ", ordenados por fecha. ¿Desea continuar?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' The procedure receives only the fiscal-year filter's parameter name and value.
                Comun.Datos.Execute("up_cb_Asientos_Update_RenumerarAsientos", uxfltEjercicio.NombreParametro, uxfltEjercicio.Valor)
                ' The search runs again so the grid shows the new numbers.
                Busqueda()
                Me.Cursor = Cursors.Default
            End If
        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Acción a realizar al pulsar el botón [Mostrar/Ocultar formulario de modificación de asientos].
    ''' Manejador controlado automáticamente.
    ''' </summary>
    Public Sub MostrarOcultarFormularioModificacionAsientos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Only the flag flips here. The next line applies it by docking or undocking the
            ' editor.
            bMostrarFormularioModificacionAsientos = Not bMostrarFormularioModificacionAsientos

            AcoplarFormularioModificacion()
        Catch ex As System.Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Acción a realizar al pulsar el botón [Ver libro mayor].
    ''' Manejador controlado automáticamente.
    ''' </summary>
    Public Sub VerLibroMayor(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim LibroMayorForm As New ContabilidadLibroMayorForm
        Try

            Dim row As DataRow
            row = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro mayor")
                Exit Sub
            End If

            ' The ledger opens for the account of the selected line, not the whole entry, and
            ' searches on load.
            LibroMayorForm.IdSociedad = CInt(row("IdSociedad"))
            LibroMayorForm.IdEjercicio = CInt(row("IdEjercicio"))
            LibroMayorForm.IdCuentaContable = CInt(row("IdCuentaContable"))
            LibroMayorForm.BuscarAlIniciar = True
            LibroMayorForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            LibroMayorForm.Show()

        Catch ex As System.Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Acción a realizar al pulsar el botón [Ver documento de origen].
    ''' Este manejador sólo llama a un formulario en modo Ver si existe para el tipo de propietario.
    ''' Manejador controlado automáticamente.
    ''' </summary>
    Public Sub VerDocumentoOrigen(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim posicionPunto As Integer
            Dim row, rowInformacionPropietario As DataRow
            Dim assemblyFormularioInvocar As System.Reflection.Assembly
            Dim formInvocar As Object = Nothing
            Dim tipoFormularioInvocar As Type = Nothing
            Dim strNombreNamespace, strFormulario, strMetodo As String

            row = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver documento de origen")
                Exit Sub
            End If

            ' Both owner type and owner id must be positive. Otherwise the click does nothing and
            ' shows no message.
            If CInt(Comun.Datos.IsNullOrNothing(row("IdTipoPropietario"), 0)) > 0 And CInt(Comun.Datos.IsNullOrNothing(row("IdPropietario"), 0)) > 0 Then
                rowInformacionPropietario = Comun.Datos.SelectRegistro("up_cb_TiposPropietarios_Select", "@IdTipoPropietario", CInt(Comun.Datos.IsNullOrNothing(row("IdTipoPropietario"), 0)))
                ' FormularioModificacion holds a dotted name split at its last dot. For "A.B.C",
                ' assembly "A.B" is loaded and "C" is passed to CogerObjetosParaInvocacion.
                If rowInformacionPropietario IsNot Nothing AndAlso CStr(Comun.Datos.IsNullOrNothing(rowInformacionPropietario("FormularioModificacion"), "")) <> String.Empty Then
                    strFormulario = CStr(Comun.Datos.IsNullOrNothing(rowInformacionPropietario("FormularioModificacion"), ""))
                    posicionPunto = InStrRev(strFormulario, ".")
                    ' A name with no dot gives posicionPunto = 0, so Mid is called with length -1
                    ' and throws. The error is logged by the catch.
                    strNombreNamespace = Mid(strFormulario, 1, posicionPunto - 1)
                    strMetodo = Mid(strFormulario, posicionPunto + 1, strFormulario.Length - posicionPunto)
                    assemblyFormularioInvocar = Reflection.Assembly.Load(strNombreNamespace)
                    Comun.WindowsAPI.CogerObjetosParaInvocacion(assemblyFormularioInvocar, formInvocar, tipoFormularioInvocar, strMetodo, Nothing)
                    ' The created object must be a GalvaraFormModi20, or the cast throws. It
                    ' opens modally in view mode on the owner id.
                    With CType(formInvocar, Comun.ControlUX.GalvaraFormModi20)
                        .Id = CInt(Comun.Datos.IsNullOrNothing(row("IdPropietario"), 0))
                        .ModoVer = True
                        .ShowDialog()
                        .Dispose()
                    End With
                Else
                    MsgBox("Opción no disponible para este tipo de propietario.", MsgBoxStyle.OkOnly, "Ver documento de origen")
                End If
            End If
        Catch ex As System.Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Acción a realizar al pulsar el botón [Modificar documento de origen].
    ''' Este manejador sólo llama a un formulario en modo Modificar si existe para el tipo de propietario.
    ''' Manejador controlado automáticamente.
    ''' </summary>
    Public Sub ModificarDocumentoOrigen(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim posicionPunto As Integer
            Dim row, rowInformacionPropietario As DataRow
            Dim assemblyFormularioInvocar As System.Reflection.Assembly
            Dim formInvocar As Object = Nothing
            Dim tipoFormularioInvocar As Type = Nothing
            Dim strNombreNamespace, strFormulario, strMetodo As String

            row = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver documento de origen")
                Exit Sub
            End If

            If CInt(Comun.Datos.IsNullOrNothing(row("IdTipoPropietario"), 0)) > 0 And CInt(Comun.Datos.IsNullOrNothing(row("IdPropietario"), 0)) > 0 Then
                rowInformacionPropietario = Comun.Datos.SelectRegistro("up_cb_TiposPropietarios_Select", "@IdTipoPropietario", CInt(Comun.Datos.IsNullOrNothing(row("IdTipoPropietario"), 0)))
                ' Modifying uses the FormularioBusqueda column, not FormularioModificacion, so it
                ' opens the owner's search window, not its editor.
                If rowInformacionPropietario IsNot Nothing AndAlso CStr(Comun.Datos.IsNullOrNothing(rowInformacionPropietario("FormularioBusqueda"), "")) <> String.Empty Then
                    strFormulario = CStr(Comun.Datos.IsNullOrNothing(rowInformacionPropietario("FormularioBusqueda"), ""))
                    posicionPunto = InStrRev(strFormulario, ".")
                    strNombreNamespace = Mid(strFormulario, 1, posicionPunto - 1)
                    strMetodo = Mid(strFormulario, posicionPunto + 1, strFormulario.Length - posicionPunto)
                    assemblyFormularioInvocar = Reflection.Assembly.Load(strNombreNamespace)
                    Comun.WindowsAPI.CogerObjetosParaInvocacion(assemblyFormularioInvocar, formInvocar, tipoFormularioInvocar, strMetodo, Nothing)
                    ' The created object must be a GalvaraFormBusqueda20. It is shown as an MDI
                    ' child before Busqueda, so the search fills a visible form filtered to the
                    ' owner id.
                    With CType(formInvocar, Comun.ControlUX.GalvaraFormBusqueda20)
                        .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                        .Show()
                        .Busqueda(CInt(Comun.Datos.IsNullOrNothing(row("IdPropietario"), 0)))
                    End With
                Else
                    MsgBox("Opción no disponible para este tipo de propietario.", MsgBoxStyle.OkOnly, "Modificar documento de origen")
                End If
            End If

        Catch ex As System.Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub


#End Region

End Class
