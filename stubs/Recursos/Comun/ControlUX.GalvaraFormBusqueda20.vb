Imports Recursos.Comun.Datos

Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Base of the list screens: Buscar runs ProcSelect with the checked filters and fills
        ''' GridPrincipal; Nuevo / Ver / Modificar open CogeFormularioAccion on the selected record and
        ''' search again when it is saved; Eliminar runs ProcDelete. In ModoSeleccion it picks a record
        ''' for another screen's finder.</summary>
        Public Class GalvaraFormBusqueda20
            Inherits GalvaraFormBusqueda

            Public myModiForm As GalvaraFormModi20
            Private WithEvents myBotonBuscar As Button

            Public Property ToolStripProgressBar As ToolStripProgressBar
            Public Property ToolStripStatusLabelFiltro As ToolStripStatusLabel
            Public Property ToolStripStatusLabelRegistros As ToolStripStatusLabel
            Public Property Alto As Integer
            Public Property Ancho As Integer
            Public Property AltoGrid As Integer
            Public Property Posicion As Point
            Public Property DarFormatoAlGrid As Boolean = True
            Public Property ComprobarSeguridad As ComprobarSeguridadFormulario
            Public Property TipoAccesoDatos As TipoAccesoDatosFormulario = TipoAccesoDatosFormulario.TablaÚnica
            Public Property AbrirFormulariosModificacionConDobleClick As Boolean = True
            Public Property AbrirFormulariosModificacionComoModales As Boolean
            Public Property RealizarEfectoAtenuacion As Boolean
            Public Property ComprobarBloqueoRegistros As Boolean
            Public Property CampoFechaBloqueo As String
            Public Property CampoIdSociedadBloqueo As String
            Public Property TipoPosicionInsercion As TipoPosicionInsercionRegistros
            Public Property TamañoArchivosForm As Integer
            Public Property AnclarArchivosForm As AnclarArchivosForm
            Public Property IdTipoDocumento As Integer
            Public Property UsoBloqueoDocumento As Boolean
            Public iTipoActualizacionGrid As TipoActualizacionGrid
            ''' <summary>True once Eliminar has deleted the record.</summary>
            Public bResultadoEliminacion As Boolean
            Public myDataTableGeneradorEnvios As DataTable
            Public myImpresionInformes2Form As Form
            ''' <summary>The filters the screen locked on while it opened or in a later run of its PostInicializacion
            ''' (ticked and greyed, as a caller's presets); Nothing until it has opened.</summary>
            Private myFiltrosFijados As HashSet(Of FiltroBase)
            Public Property EliminarRegistrosConTeclaDelete As Boolean = True

            Public ReadOnly Property iTipoAccesoDatos As TipoAccesoDatosFormulario
                Get
                    Return TipoAccesoDatos
                End Get
            End Property

            Public ReadOnly Property myGroupBoxFiltros As GroupBox
                Get
                    Return GroupBoxFiltros
                End Get
            End Property

            Public ReadOnly Property myToolStripContainer As ToolStripContainer
                Get
                    Return ToolStripContainer
                End Get
            End Property

            Protected ReadOnly Property bComprobarBloqueoRegistros As Boolean
                Get
                    Return ComprobarBloqueoRegistros
                End Get
            End Property

            ''' <summary>True when the current record is locked (its company's lock reaches its date).</summary>
            Public Function ComprobarBloqueo(ByVal tipoAccion As TipoAccionEstandarFormulario) As Boolean
                Dim fila As DataRow = CogeRegistroActual(GridPrincipal)
                If tipoAccion = TipoAccionEstandarFormulario.Nuevo OrElse fila Is Nothing Then Return False
                If Not fila.Table.Columns.Contains(If(CampoIdSociedadBloqueo, "")) OrElse Not fila.Table.Columns.Contains(If(CampoFechaBloqueo, "")) Then Return False
                Return RegistroBloqueado(fila(CampoIdSociedadBloqueo), fila(CampoFechaBloqueo))
            End Function

            ''' <summary>True when the screen is shown inside another control rather than as a window.</summary>
            Public ReadOnly Property AcopladoAControl As Boolean
                Get
                    Return Not TopLevel AndAlso Parent IsNot Nothing AndAlso Not TypeOf Parent Is MdiClient
                End Get
            End Property

            Public Property BotonBuscar As Button
                Get
                    Return myBotonBuscar
                End Get
                Set(ByVal value As Button)
                    myBotonBuscar = value
                End Set
            End Property

#Region " Puntos de extensión de las pantallas "
            ''' <summary>Gives each tool bar button whose Tag is an EventHandler its click.</summary>
            Public Overridable Sub EstablecerManejadoresAcciones()
            End Sub

            Public Overridable Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
                Return Nothing
            End Function

            ''' <summary>The edit screen of an action, as the screen's CogeFormularioAccion gives it.</summary>
            Protected Overridable Function FormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
                Return CogeFormularioAccion(tipoAccion)
            End Function

            Public Overridable Sub PreInicializacion()
            End Sub

            Public Overridable Sub PostInicializacion()
            End Sub

            Public Overridable Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
            End Sub

            Public Overridable Function CargarDatos(ByVal id As Object) As Object
                Return Nothing
            End Function

            Public Overridable Sub DespuesCargarDatos()
            End Sub

            ''' <summary>After a search, for the screens that read the rows from myThreadConsulta.</summary>
            Public Overridable Sub DespuesCargarDatosAccesoDirecto()
            End Sub

            ''' <summary>The data of the reports: the rows the screen shows.</summary>
            Public Overridable Function CargarDataSetInformes() As DataSet
                Dim datosInformes As New DataSet
                If myDataTable IsNot Nothing Then datosInformes.Tables.Add(myDataTable.Copy())
                Return datosInformes
            End Function

            Public Overridable Function ComprobacionEliminar() As Boolean
                Return True
            End Function

            Public Overridable Sub EliminarPersonalizado(ByVal id As Integer)
            End Sub
#End Region

            Protected Overrides Sub OnLoad(ByVal e As EventArgs)
                MyBase.OnLoad(e)
                If DesignMode Then Return
                Try
                    ' The screen's active generators of notices by event, when the start switches them on; the screen's own code sends them.
                    If GLOBAL_GeneradorEnviosActivo Then myDataTableGeneradorEnvios = Datos.Select("up_GeneradorEnvios_Select", "@Activo", 1, "@NombreFormulario", Name)
                    PreInicializacion()
                    For Each filtro As FiltroBase In Descendientes(Me).OfType(Of FiltroBase)()
                        If TypeOf filtro Is FiltroCombo Then CType(filtro, FiltroCombo).Cargar()
                    Next
                    EstablecerManejadoresAcciones()
                    If GridPrincipal IsNot Nothing Then AddHandler GridPrincipal.KeyDown, AddressOf Grid_KeyDown
                    For Each barra As ToolStrip In Descendientes(Me).OfType(Of ToolStrip)()
                        For Each boton As ToolStripItem In barra.Items
                            If TypeOf boton.Tag Is EventHandler Then AddHandler boton.Click, Sub(s, a) CType(CType(s, ToolStripItem).Tag, EventHandler).Invoke(s, a)
                        Next
                    Next
                    ' After the buttons' Tags are joined: the markers' bar joins its own buttons.
                    AñadeBotonesModulos()
                    PostInicializacion()
                    Dim filtros As List(Of FiltroBase) = Descendientes(Me).OfType(Of FiltroBase)().ToList()
                    myFiltrosFijados = New HashSet(Of FiltroBase)(filtros.Where(Function(f) f.Checked AndAlso Not f.Enabled))
                    For Each filtro As FiltroBase In filtros
                        AddHandler filtro.CheckedChanged, AddressOf Filtro_Fijado
                        AddHandler filtro.EnabledChanged, AddressOf Filtro_Fijado
                    Next
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>A filter that the screen ticks and greys in a later run of its PostInicializacion (a tree's node
            ''' presetting its files list) is locked as those it locked while opening.</summary>
            Private Sub Filtro_Fijado(ByVal sender As Object, ByVal e As EventArgs)
                Dim filtro As FiltroBase = CType(sender, FiltroBase)
                If filtro.Checked AndAlso Not filtro.Enabled AndAlso New StackTrace().GetFrames().Any(Function(f) f.GetMethod().Name = "PostInicializacion") Then myFiltrosFijados.Add(filtro)
            End Sub

            ''' <summary>The buttons of the modules the screen has active (files, reports, notices, custom fields),
            ''' and the markers' bar and menu of General's ModuloPunteos.</summary>
            Private Sub AñadeBotonesModulos()
                Dim barra As ToolStrip = Descendientes(Me).OfType(Of ToolStrip)().FirstOrDefault(Function(b) Not TypeOf b Is MenuStrip AndAlso Not TypeOf b Is StatusStrip)
                If barra Is Nothing Then Return
                If InformacionArchivos.ModuloArchivosActivo Then
                    barra.Items.Add(New ToolStripButton("Archivos", Nothing, Sub(s, a)
                                                                              If InformacionArchivos.Delegado IsNot Nothing Then InformacionArchivos.Delegado.Invoke(s, a) Else myBotonPanelArchivos_Click(s, a)
                                                                          End Sub) With {.Name = "uxToolStripButtonArchivos"})
                End If
                If InformacionInformes.ModuloInformesActivo Then
                    barra.Items.Add(New ToolStripButton("Informes", Nothing, AddressOf myBotonInformes_Click) With {.Name = "uxToolStripButtonInformes"})
                End If
                If InformacionAvisos.ModuloAvisosActivo Then
                    barra.Items.Add(New ToolStripButton("Avisos", Nothing, AddressOf myBotonAvisos_Click) With {.Name = "uxToolStripButtonAvisos"})
                End If
                If InformacionCamposEspecificos.ModuloCamposEscpecificosActivo Then
                    barra.Items.Add(New ToolStripButton("Campos específicos", Nothing, AddressOf myBotonCamposEspecificos_Click) With {.Name = "uxToolStripButtonCamposEspecificos"})
                End If
                If InformacionPunteos.ModuloActivo AndAlso ToolStripContainer IsNot Nothing Then
                    ' ModuloPunteos lists the markers under the screen's "Punteos" menu, and adds its bar itself.
                    ObjetoSinReferencia("General.dll", "General.ModuloPunteos", Me, InformacionPunteos.IdTipoPropietario)
                    MenuStrip.Items.Add(New ToolStripMenuItem("Punteos") With {.Name = "Punteos"})
                End If
            End Sub

            ''' <summary>An object of a part that the framework can't reference (General.dll, Avisos.dll), made by its
            ''' class's name and its constructor's arguments (the framework loads the part at run time).</summary>
            Private Shared Function ObjetoSinReferencia(ByVal dll As String, ByVal clase As String, ByVal ParamArray argumentos() As Object) As Object
                Dim objeto As Object = Nothing, tipo As Type = Nothing
                InstanciarObjetoSinReferencia(objeto, tipo, GLOBAL_Ruta & "\" & dll, clase, argumentos)
                Return objeto
            End Function

            ''' <summary>The selected rows of the grid (the current one when none is selected); the user is told when there is none.</summary>
            Private Function RegistrosSeleccionados() As DataTable
                Dim registros As DataTable = CogeDataTableRegistrosSeleccionados(GridPrincipal)
                If registros.Rows.Count = 0 AndAlso CogeRegistroActual(GridPrincipal) IsNot Nothing Then registros.ImportRow(CogeRegistroActual(GridPrincipal))
                If registros.Rows.Count = 0 AndAlso Not GLOBAL_SinMensajes Then MessageBox.Show("Seleccione un registro.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return registros
            End Function

            ''' <summary>Opens the notices of the screen's send origin (InformacionAvisos.NombreOrigenEnvio, else the
            ''' screen's name) for the selected records, in the notices module's AvisosEnvioOrigenForm (Avisos.dll).</summary>
            Public Overridable Sub myBotonAvisos_Click(ByVal sender As Object, ByVal e As EventArgs)
                Try
                    Dim registros As DataTable = RegistrosSeleccionados()
                    If registros.Rows.Count = 0 Then Return
                    Dim envio As Object = ObjetoSinReferencia("Avisos.dll", "Avisos.ComunAvisos.EnvioAvisosOrigen")
                    envio.NombreOrigenEnvio = If(String.IsNullOrEmpty(InformacionAvisos.NombreOrigenEnvio), Name, InformacionAvisos.NombreOrigenEnvio)
                    envio.DataTableElementosOrigen = registros
                    envio.CampoValorId = If(String.IsNullOrEmpty(InformacionAvisos.CampoIdPropietario), NombreIdRegistro, InformacionAvisos.CampoIdPropietario)
                    Dim formulario As Object = ObjetoSinReferencia("Avisos.dll", "Avisos.AvisosEnvioOrigenForm")
                    formulario.EnvioAvisosOrigen = envio
                    formulario.DataGridViewOrigenes = GridPrincipal
                    Dim titulo As String = InformacionAvisos.CampoCadenaParaAñadirATitulo
                    If registros.Rows.Count = 1 AndAlso Not String.IsNullOrEmpty(titulo) AndAlso registros.Columns.Contains(titulo) Then formulario.Text &= " " & Convert.ToString(registros.Rows(0)(titulo))
                    formulario.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    formulario.Show()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>Opens the custom fields of the current record (General's CamposEspecificosModiForm).</summary>
            Public Overridable Sub myBotonCamposEspecificos_Click(ByVal sender As Object, ByVal e As EventArgs)
                Try
                    Dim id As Integer = IdActual()
                    If id = 0 Then Return
                    Dim formulario As Object = ObjetoSinReferencia("General.dll", "General.CamposEspecificosModiForm")
                    formulario.IdPropietario = id
                    formulario.IdCampoEspecificoTipoPropietario = InformacionCamposEspecificos.IdCampoEspecificoTipoPropietario
                    formulario.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    formulario.Show()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>Keeps the rows whose record (InformacionPunteos.CampoID) carries a marker value of the filter
            ''' that ModuloPunteos leaves in CadenaValoresFiltro; a negative value (-IdMarcador, "Sin asignar")
            ''' keeps the rows with no value of that marker.</summary>
            Private Sub FiltraPorMarcadores()
                Dim filtro As String = InformacionPunteos.CadenaValoresFiltro
                If Not InformacionPunteos.ModuloActivo OrElse String.IsNullOrEmpty(filtro) OrElse myDataTable Is Nothing Then Return
                Dim columna As String = If(String.IsNullOrEmpty(InformacionPunteos.CampoID), NombreIdRegistro, InformacionPunteos.CampoID)
                Dim elegidos As List(Of Integer) = filtro.Split(","c).Select(Function(v) CInt(v)).ToList()
                Dim valores As DataTable = Datos.Select("up_mc_MarcadorValor_Select")
                Dim marcadores = valores.AsEnumerable().Where(Function(v) elegidos.Contains(CInt(v("IdMarcadorValor")))).Select(Function(v) CInt(v("IdMarcador"))).Union(elegidos.Where(Function(v) v < 0).Select(Function(v) -v)).Distinct()
                Dim conservados As New HashSet(Of String)
                For Each idMarcador As Integer In marcadores
                    Dim delMarcador As List(Of Integer) = valores.AsEnumerable().Where(Function(v) CInt(v("IdMarcador")) = idMarcador).Select(Function(v) CInt(v("IdMarcadorValor"))).ToList()
                    Dim marcas = Datos.Select("up_mc_Marca_Select", "@IdMarcador", idMarcador).AsEnumerable().Where(Function(m) delMarcador.Contains(CInt(m("IdMarcadorValor")))).ToList()
                    conservados.UnionWith(marcas.Where(Function(m) elegidos.Contains(CInt(m("IdMarcadorValor")))).Select(Function(m) Convert.ToString(m("IdPropietario"))))
                    If elegidos.Contains(-idMarcador) Then
                        Dim marcados As New HashSet(Of String)(marcas.Select(Function(m) Convert.ToString(m("IdPropietario"))))
                        conservados.UnionWith(myDataTable.AsEnumerable().Select(Function(r) Convert.ToString(r(columna))).Where(Function(id) Not marcados.Contains(id)))
                    End If
                Next
                For Each fila As DataRow In myDataTable.Select()
                    If Not conservados.Contains(Convert.ToString(fila(columna))) Then fila.Delete()
                Next
                myDataTable.AcceptChanges()
            End Sub

            ''' <summary>The bar that opens the files of the selected records.</summary>
            Public ReadOnly Property PanelArchivosAsignados As New PanelArchivosAsignados

            ''' <summary>Opens the files of the selected records (or of the owners the screen has put in
            ''' InformacionArchivos.ListaPropiedadesArchivoForm); with UsarPanel, shows the bar that opens them.</summary>
            Public Overridable Sub myBotonPanelArchivos_Click(ByVal sender As Object, ByVal e As EventArgs)
                Try
                    Dim lista As IEnumerable = TryCast(InformacionArchivos.ListaPropiedadesArchivoForm, IEnumerable)
                    Dim propiedades As Object = If(lista Is Nothing, Nothing, lista.Cast(Of Object)().FirstOrDefault())
                    With PanelArchivosAsignados
                        .FormularioBusqueda = Me
                        .ListaPropiedadesArchivosForm = InformacionArchivos.ListaPropiedadesArchivoForm
                        .VerArbolConsulta = InformacionArchivos.VerArbolConsulta
                        .ProcSelectArbolConsulta = InformacionArchivos.ProcSelectArbolConsulta
                        .AltoGrids = InformacionArchivos.AltoGrids
                        Dim anteriores As String = .IdTipoPropietario & "|" & .CadenaIdsPropietarios
                        If propiedades IsNot Nothing Then
                            .IdTipoPropietario = propiedades.IdTipoPropietario
                            .CadenaIdsPropietarios = propiedades.CadenaIdsPropietario
                            .CadenaNombresPropietarios = propiedades.CadenaNombresPropietario
                        Else
                            Dim filas As List(Of DataRow) = If(GridPrincipal Is Nothing, New List(Of DataRow), GridPrincipal.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) TryCast(r.DataBoundItem, DataRowView)).Where(Function(v) v IsNot Nothing).Select(Function(v) v.Row).ToList())
                            If filas.Count = 0 AndAlso CogeRegistroActual(GridPrincipal) IsNot Nothing Then filas.Add(CogeRegistroActual(GridPrincipal))
                            If filas.Count = 0 Then
                                If Not GLOBAL_SinMensajes Then MessageBox.Show("Seleccione un registro.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return
                            End If
                            Dim columnaId As String = If(String.IsNullOrEmpty(InformacionArchivos.NombreValorModuloArchivos), NombreIdRegistro, InformacionArchivos.NombreValorModuloArchivos)
                            Dim columnaNombre As String = InformacionArchivos.NombreMostrarModuloArchivos
                            .IdTipoPropietario = InformacionArchivos.IdTipoPropietario
                            .CadenaIdsPropietarios = String.Join(",", filas.Select(Function(f) Convert.ToString(f(columnaId))))
                            .CadenaNombresPropietarios = String.Join(",", filas.Select(Function(f) If(Not String.IsNullOrEmpty(columnaNombre) AndAlso f.Table.Columns.Contains(columnaNombre), Convert.ToString(f(columnaNombre)), String.Empty)))
                        End If
                        ' The open files screen is brought back only for the same owners.
                        If .ArchivosForm IsNot Nothing AndAlso (Not .ArchivosForm.Visible OrElse anteriores <> .IdTipoPropietario & "|" & .CadenaIdsPropietarios) Then .ArchivosForm = Nothing
                        If InformacionArchivos.UsarPanel Then
                            If Not Controls.Contains(PanelArchivosAsignados) Then Controls.Add(PanelArchivosAsignados)
                            .Location = PointToClient(Cursor.Position)
                            .Visible = True
                            .BringToFront()
                        Else
                            .uxToolStripButtonVerArchivos_Click(sender, e)
                        End If
                    End With
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>Sends the notice of the generator's row indice (its IdAviso) with the record's
            ''' values as parameters, through the notices module (Avisos.dll).</summary>
            Public Sub GenerarAviso(ByVal generadores As DataTable, ByVal registro As DataRow, ByVal indice As Integer, ByVal formulario As Object)
                Try
                    Dim generador As DataRow = generadores.Rows(indice)
                    If Not generador.Table.Columns.Contains("IdAviso") OrElse IsDBNull(generador("IdAviso")) Then Return
                    Dim parametros As New GestorParametros
                    For Each columna As DataColumn In registro.Table.Columns
                        parametros.Add("@" & columna.ColumnName, registro(columna))
                    Next
                    Dim envio As Object = ObjetoSinReferencia("Avisos.dll", "Avisos.ComunAvisos.EnvioAvisosPorEvento")
                    envio.CadenaIdsAvisos = CStr(generador("IdAviso"))
                    envio.ParametrosProcedimientoSql = parametros
                    envio.PedirConfirmacion = False
                    envio.MostrarMensajeResumen = False
                    envio.Procesar()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>Opens the reports screen on the rows the screen shows.</summary>
            Public Overridable Sub myBotonInformes_Click(ByVal sender As Object, ByVal e As EventArgs)
                Try
                    If InformacionInformes.UsarVersion2 Then
                        AbreInformesVersion2()
                        Return
                    End If
                    Dim impresion As Object = ObjetoSinReferencia("General.dll", "General.ImpresionInformes")
                    impresion.IdOrigenImpresion = InformacionInformes.IdOrigenImpresion
                    impresion.DataTableElementosOrigen = myDataTable
                    impresion.CampoValorId = NombreIdRegistro
                    impresion.ConcatenarCampoValorId = InformacionInformes.ConcatenarCampoValorId
                    If InformacionInformes.FiltroComboSociedad IsNot Nothing Then impresion.IdSociedad = InformacionInformes.FiltroComboSociedad.Valor
                    impresion.IdTipoPropietario = InformacionArchivos.IdTipoPropietario
                    impresion.CampoValorEmail = InformacionInformes.CampoEmail
                    impresion.CampoIdentificador = InformacionInformes.CampoIdentificador
                    Dim informes As Object = ObjetoSinReferencia("General.dll", "General.InformesImpresion2Form")
                    informes.MostrarOpcionesInformesPersonalizados = InformacionInformes.MostrarOpcionesInformesPersonalizados
                    informes.DataGridView = GridPrincipal
                    informes.ImpresionInformes = impresion
                    informes.MdiParent = GLOBAL_FormularioPrincipalInstancia
                    informes.Show()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>The print screen of version 2 (General's InformesImpresion3Form) with its engine
            ''' Recursos.ImpresionInformes2 on a copy of the rows the screen shows.</summary>
            Private Sub AbreInformesVersion2()
                Dim motor As New ImpresionInformes2.ImpresionInformes2 With {.IdOrigenImpresion = InformacionInformes.IdOrigenImpresion, .DataTableElementosOrigen = If(myDataTable, New DataTable).Copy(),
                    .CampoId = NombreIdRegistro, .CampoIdentificador = If(InformacionInformes.CampoIdentificador, String.Empty), .ConcatenarCampoValorId = InformacionInformes.ConcatenarCampoValorId,
                    .IdTipoPropietario = InformacionArchivos.IdTipoPropietario}
                If InformacionInformes.FiltroComboSociedad IsNot Nothing Then motor.IdSociedad = CInt(IsNullOrNothing(InformacionInformes.FiltroComboSociedad.Valor, 0))
                motor.ConfiguracionEnviar.CampoEmail = If(InformacionInformes.CampoEmail, String.Empty)
                Dim informes As Object = ObjetoSinReferencia("General.dll", "General.InformesImpresion3Form")
                informes.MostrarOpcionesInformesPersonalizados = InformacionInformes.MostrarOpcionesInformesPersonalizados
                informes.DataGridView = GridPrincipal
                informes.ImpresionInformes = motor
                myImpresionInformes2Form = informes
                informes.MdiParent = GLOBAL_FormularioPrincipalInstancia
                informes.Show()
            End Sub

            ''' <summary>Searches with the checked filters and shows the rows: a filter that the screen greys once
            ''' open (an owner whose type is unticked) narrows nothing, one it locked while opening or in a later run of
            ''' its PostInicializacion does; a filter gives its parameters through its own CogeParametros (a date range its
            ''' pair NombreParametroDesde / NombreParametroHasta) and its text as the user reads it (a combo's item, not its
            ''' id; a range's two dates) unless the screen switched them off (GenerarParametros, GenerarCadenaFiltrado).</summary>
            Public Overridable Sub Busqueda()
                Try
                    Dim parametros As New GestorParametros
                    Dim cadenaFiltrado As String = String.Empty
                    For Each filtro As FiltroBase In Descendientes(Me).OfType(Of FiltroBase)()
                        Dim rango As FiltroDateDesdeHasta = TryCast(filtro, FiltroDateDesdeHasta)
                        Dim nombres As String = filtro.NombreParametro & If(rango Is Nothing, "", rango.NombreParametroDesde & rango.NombreParametroHasta)
                        If filtro.Checked AndAlso nombres <> String.Empty AndAlso (filtro.Enabled OrElse myFiltrosFijados Is Nothing OrElse myFiltrosFijados.Contains(filtro)) Then
                            filtro.CogeParametros(parametros)
                            If filtro.GenerarCadenaFiltrado Then cadenaFiltrado &= If(cadenaFiltrado = String.Empty, "", ", ") & filtro.CadenaFiltrado
                        End If
                    Next
                    CogeInformacionFiltros(parametros, cadenaFiltrado)
                    Dim cargados As Object = CargarDatos(Nothing)
                    If TypeOf cargados Is DataTable OrElse String.IsNullOrEmpty(ProcSelect) OrElse myThreadConsulta Is Nothing Then
                        myDataTable = If(TryCast(cargados, DataTable), If(String.IsNullOrEmpty(ProcSelect), New DataTable, Datos.Select(ProcSelect, parametros)))
                        If GridPrincipal IsNot Nothing Then CargaGrid(myDataTable, GridPrincipal, DarFormatoAlGrid)
                    Else
                        ' The query runs through the screen's ThreadConsulta, on this thread, which tells the screen it starts and ends.
                        myThreadConsulta.NombreProcedimiento = ProcSelect
                        myThreadConsulta.GestorParametros = parametros
                        myThreadConsulta.DataGridView = GridPrincipal
                        myThreadConsulta.FormatearColumnas = DarFormatoAlGrid
                        myThreadConsulta.EjecutaSincrono()
                    End If
                    If ToolStripStatusLabelFiltro IsNot Nothing Then ToolStripStatusLabelFiltro.Text = If(cadenaFiltrado = String.Empty, "Sin filtro", cadenaFiltrado)
                    FiltraPorMarcadores()
                    If myThreadConsulta IsNot Nothing Then myThreadConsulta.DataTable = myDataTable
                    ActualizaContador()
                    DespuesCargarDatos()
                    DespuesCargarDatosAccesoDirecto()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>Searches again and puts the cursor on the record id.</summary>
            Public Overridable Sub Busqueda(ByVal id As Integer)
                Busqueda()
                If GridPrincipal Is Nothing OrElse String.IsNullOrEmpty(NombreIdRegistro) Then Return
                For Each fila As DataGridViewRow In GridPrincipal.Rows
                    Dim registro As DataRowView = TryCast(fila.DataBoundItem, DataRowView)
                    If registro IsNot Nothing AndAlso registro.Row.Table.Columns.Contains(NombreIdRegistro) AndAlso Convert.ToString(registro(NombreIdRegistro)) = CStr(id) Then
                        GridPrincipal.CurrentCell = fila.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible)
                    End If
                Next
            End Sub

            Public Overrides Sub ActualizaGrid(ByRef id As Integer)
                Busqueda(id)
            End Sub

            Public Overrides Sub ActualizaContador()
                If ToolStripStatusLabelRegistros IsNot Nothing Then ToolStripStatusLabelRegistros.Text = String.Format("Mostrando {0} registro(s)", If(GridPrincipal Is Nothing, 0, GridPrincipal.Rows.Count))
            End Sub

            ''' <summary>The current row's key (the list's own column, or the one named), or 0.</summary>
            Private Function IdActual(Optional ByVal columna As String = Nothing) As Integer
                columna = If(columna, NombreIdRegistro)
                Dim fila As DataRow = CogeRegistroActual(GridPrincipal)
                If fila Is Nothing OrElse Not fila.Table.Columns.Contains(columna) OrElse IsDBNull(fila(columna)) Then Return 0
                Return CInt(fila(columna))
            End Function

            Private Sub AbreFormulario(ByVal tipoAccion As TipoAccionEstandarFormulario, Optional ByVal duplicar As Boolean = False)
                Try
                    Dim id As Integer = If(tipoAccion = TipoAccionEstandarFormulario.Nuevo, 0, IdActual())
                    If tipoAccion <> TipoAccionEstandarFormulario.Nuevo AndAlso id = 0 Then Return
                    myModiForm = FormularioAccion(tipoAccion)
                    If myModiForm Is Nothing Then Return
                    ' The edit screen opens on its own key where the list's rows hold it under another (a
                    ' classroom from the rows of its owners).
                    If id <> 0 AndAlso IdActual(myModiForm.NombreIdRegistro) <> 0 Then id = IdActual(myModiForm.NombreIdRegistro)
                    myModiForm.Id = id
                    myModiForm.TipoApertura = If(id = 0, TipoAperturaFormularioModificacion.Alta, TipoAperturaFormularioModificacion.Modificacion)
                    myModiForm.ModoVer = tipoAccion = TipoAccionEstandarFormulario.Ver
                    myModiForm.ModoDuplicar = duplicar
                    If tipoAccion = TipoAccionEstandarFormulario.Nuevo Then
                        AddHandler myModiForm.FinGuardado, AddressOf ModiForm_FinGuardado_Nuevo
                    Else
                        AddHandler myModiForm.FinGuardado, AddressOf ModiForm_FinGuardado_Modi
                        ColeccionIds.Add(id)
                    End If
                    AddHandler myModiForm.FormClosed, AddressOf ModiForm_FormClosed
                    If AbrirFormulariosModificacionComoModales AndAlso Not GLOBAL_SinMensajes Then
                        myModiForm.ShowDialog(Me)
                    ElseIf MdiParent IsNot Nothing AndAlso Not Modal Then
                        myModiForm.MdiParent = MdiParent
                        myModiForm.Show()
                    Else
                        myModiForm.Show(Me)
                    End If
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            Public Overridable Sub Nuevo(ByVal sender As Object, ByVal e As EventArgs)
                AbreFormulario(TipoAccionEstandarFormulario.Nuevo)
            End Sub

            Public Overridable Sub Ver(ByVal sender As Object, ByVal e As EventArgs)
                AbreFormulario(TipoAccionEstandarFormulario.Ver)
            End Sub

            Public Overridable Sub Modificar(ByVal sender As Object, ByVal e As EventArgs)
                AbreFormulario(TipoAccionEstandarFormulario.Modificacion)
            End Sub

            ''' <summary>Opens the current record in its edit screen to be saved as a new one.</summary>
            Public Overridable Sub Duplicar(ByVal sender As Object, ByVal e As EventArgs)
                AbreFormulario(TipoAccionEstandarFormulario.Modificacion, True)
            End Sub

            ''' <summary>Deletes the current record once ComprobacionEliminar and the user agree.</summary>
            Public Overridable Sub Eliminar(ByVal sender As Object, ByVal e As EventArgs)
                Try
                    bResultadoEliminacion = False
                    Dim id As Integer = IdActual()
                    If id = 0 OrElse Not ComprobacionEliminar() Then Return
                    If Not GLOBAL_SinMensajes AndAlso MessageBox.Show("¿Desea eliminar el registro seleccionado?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
                    If Not String.IsNullOrEmpty(ProcDelete) Then Datos.Execute(ProcDelete, NombreId, id)
                    bResultadoEliminacion = True
                    EliminarPersonalizado(id)
                    Busqueda()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            Public Overridable Sub Filtrar(ByVal sender As Object, ByVal e As EventArgs)
                If GroupBoxFiltros IsNot Nothing Then GroupBoxFiltros.Visible = Not GroupBoxFiltros.Visible
            End Sub

            Public Overridable Sub Buscar(ByVal sender As Object, ByVal e As EventArgs)
                Busqueda()
            End Sub

            Public Overridable Sub Salir(ByVal sender As Object, ByVal e As EventArgs)
                Close()
            End Sub

            Private Sub myBotonBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles myBotonBuscar.Click
                Busqueda()
            End Sub

            ''' <summary>The Delete key deletes the current record, when the screen allows it.</summary>
            Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
                If e.KeyCode = Keys.Delete AndAlso EliminarRegistrosConTeclaDelete AndAlso Not ModoSeleccion Then
                    e.Handled = True
                    Eliminar(sender, e)
                End If
            End Sub

            ''' <summary>A double click opens the record.</summary>
            Protected Overrides Sub AbreConDobleClick(ByVal sender As Object, ByVal e As EventArgs)
                If AbrirFormulariosModificacionConDobleClick Then Modificar(sender, e)
            End Sub
        End Class
    End Module
End Namespace
