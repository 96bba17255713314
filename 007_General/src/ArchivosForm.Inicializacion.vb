' Configures and runs a file-browsing search form: its public properties store display, owner and
' storage options in fields that the initialization overrides later read. PreInicializacion
' chooses the grid columns and layout for viewer or normal mode and loads the file-type filter.
' EstablecerManejadoresAcciones removes or keeps toolbar buttons and stores an EventHandler in
' each button's Tag. PostInicializacion sets the column icons, locks the owner filters and may
' start a search. The remaining handlers act on the current grid row: they link owners to a file,
' download or open it, or pick unassigned files and link them to the filtered owner. Properties
' must be set before these overrides run, or they have no effect on the layout.
Imports Recursos
Imports Recursos.Comun

Partial Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Public Property FiltroOpenDialog() As String
        Get
            Return sFiltroOpenDialog
        End Get
        Set(ByVal value As String)
            sFiltroOpenDialog = value
        End Set
    End Property
    Public Property AnchoMaximo() As Integer
        Get
            Return iAnchoMaximo
        End Get
        Set(ByVal value As Integer)
            iAnchoMaximo = value
        End Set
    End Property
    Public Property AltoMaximo() As Integer
        Get
            Return iAltoMaximo
        End Get
        Set(ByVal value As Integer)
            iAltoMaximo = value
        End Set
    End Property
    Public Property AutoReducir() As Boolean
        Get
            Return bAutoReducir
        End Get
        Set(ByVal value As Boolean)
            bAutoReducir = value
        End Set
    End Property
    Public Property TamanoMaximo() As Decimal
        Get
            Return dTamanoMaximo
        End Get
        Set(ByVal value As Decimal)
            dTamanoMaximo = value
        End Set
    End Property
    ''' <summary>
    ''' Setting True also forces bSinFiltros to True, but setting False leaves bSinFiltros as it
    ''' was, so a caller wanting small size with filters must set SinFiltros to False after this
    ''' property.
    ''' </summary>
    Public Property TamanoPequeno() As Boolean
        Get
            Return bTamanoPequeno
        End Get
        Set(ByVal value As Boolean)
            bTamanoPequeno = value
            If TamanoPequeno = True Then
                bSinFiltros = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' Read by PreInicializacion: when True and the filter group box is visible, the form filters
    ''' straight away without the dimming effect. TamanoPequeno and ModoVisor can overwrite it, so
    ''' the order of assignment matters.
    ''' </summary>
    Public Property SinFiltros() As Boolean
        Get
            Return bSinFiltros
        End Get
        Set(ByVal value As Boolean)
            bSinFiltros = value
        End Set
    End Property

    ''' <summary>
    ''' Works like TamanoPequeno: True switches PreInicializacion to the reduced column set with the
    ''' side panel expanded, and also forces bSinFiltros to True. False does not undo that.
    ''' </summary>
    Public Property ModoVisor() As Boolean
        Get
            Return bModoVisor
        End Get
        Set(ByVal value As Boolean)
            bModoVisor = value
            If value = True Then
                bSinFiltros = True
            End If
        End Set
    End Property
    Public Property SeleccionarTodo() As Boolean
        Get
            Return bSeleccionarTodo
        End Get
        Set(ByVal value As Boolean)
            bSeleccionarTodo = value
        End Set
    End Property
    ''' <summary>
    ''' Used together with CadenaNombresPropietario: PreInicializacion applies the names filter only
    ''' when both strings are non-empty, and a Nothing value counts as empty under VB string
    ''' comparison.
    ''' </summary>
    Public Property CadenaIdsPropietario() As String
        Get
            Return sCadenaIdsPropietario
        End Get
        Set(ByVal value As String)
            sCadenaIdsPropietario = value
        End Set
    End Property
    Public Property CadenaNombresPropietario() As String
        Get
            Return sCadenaNombresPropietario
        End Get
        Set(ByVal value As String)
            sCadenaNombresPropietario = value
        End Set
    End Property
    ''' <summary>
    ''' When True, PostInicializacion runs Busqueda even if no owner is fixed and even when
    ''' bMostrarNoAsignados is True.
    ''' </summary>
    Public Property CargarDatosAlIniciar() As Boolean
        Get
            Return bCargarDatosAlIniciar
        End Get
        Set(ByVal value As Boolean)
            bCargarDatosAlIniciar = value
        End Set
    End Property
    Public Property MostrarCheckGuardarBaseDatos() As Boolean
        Get
            Return bMostrarCheckGuardarBaseDatos
        End Get
        Set(ByVal value As Boolean)
            bMostrarCheckGuardarBaseDatos = value
        End Set
    End Property

    ''' <summary>
    ''' This and the next two flags are only read in EstablecerManejadoresAcciones, so changing them
    ''' after initialization does not bring a button back or remove it.
    ''' </summary>
    Public Property OcultarBotonNuevo() As Boolean
        Get
            Return bOcultarBotonNuevo
        End Get
        Set(ByVal value As Boolean)
            bOcultarBotonNuevo = value
        End Set
    End Property
    Public Property OcultarBotonModificar() As Boolean
        Get
            Return bOcultarBotonModificar
        End Get
        Set(ByVal value As Boolean)
            bOcultarBotonModificar = value
        End Set
    End Property
    Public Property OcultarBotonEliminar() As Boolean
        Get
            Return bOcultarBotonEliminar
        End Get
        Set(ByVal value As Boolean)
            bOcultarBotonEliminar = value
        End Set
    End Property
    ''' <summary>
    ''' Passed unchanged to the child form that AsignarArchivo opens.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
        Get
            Return iIdCampoEspecificoTipoPropietarioArchivosTipos
        End Get
        Set(ByVal value As Integer)
            iIdCampoEspecificoTipoPropietarioArchivosTipos = value
        End Set
    End Property
    Public Property VerModoCopiadoArchivo() As Boolean
        Get
            Return bVerModoCopiadoArchivo
        End Get
        Set(ByVal value As Boolean)
            bVerModoCopiadoArchivo = value
        End Set
    End Property

    Public Property VerModoAccesoDirecto() As Boolean
        Get
            Return bVerModoAccesoDirecto
        End Get
        Set(ByVal value As Boolean)
            bVerModoAccesoDirecto = value
        End Set
    End Property
    Public Property VerModoCarpetaTrabajo() As Boolean
        Get
            Return bVerModoCarpetaTrabajo
        End Get
        Set(ByVal value As Boolean)
            bVerModoCarpetaTrabajo = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only view over myListOfIdsArchivosInsertados, built by Datos.CogeCadenaValores with a
    ''' comma as the separator. It is recomputed on every read.
    ''' </summary>
    ReadOnly Property CadenaIdsArchivosInsertados() As String
        Get
            Return Recursos.Comun.Datos.CogeCadenaValores(myListOfIdsArchivosInsertados, ","c)
        End Get
    End Property
    Public Property NombreAplicacionFirmaElectronica() As String
        Get
            Return sNombreAplicacionFirmaElectronica
        End Get
        Set(ByVal value As String)
            sNombreAplicacionFirmaElectronica = value
        End Set
    End Property
    Public Property RolFirmaElectronica() As String
        Get
            Return sRolFirmaElectronica
        End Get
        Set(ByVal value As String)
            sRolFirmaElectronica = value
        End Set
    End Property


    Public Property DireccionWeb() As String
        Get
            Return sDireccionWeb
        End Get
        Set(ByVal value As String)
            sDireccionWeb = value
        End Set
    End Property
    Public Property ServidorFtp() As String
        Get
            Return sServidorFtp
        End Get
        Set(ByVal value As String)
            sServidorFtp = value
        End Set
    End Property
    Public Property UsuarioFtp() As String
        Get
            Return sUsuarioFtp
        End Get
        Set(ByVal value As String)
            sUsuarioFtp = value
        End Set
    End Property
    Public Property ContrasenaFtp() As String
        Get
            Return sContrasenaFtp
        End Get
        Set(ByVal value As String)
            sContrasenaFtp = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()
        Try
            ' My.Computer.FileSystem.CreateDirectory does nothing if the folder already exists, so
            ' running this on every form load is harmless.
            My.Computer.FileSystem.CreateDirectory(Declaraciones.sCarpetaTemporalArchivos)
            uxgrd.RowHeadersWidth = 15

            If bModoVisor Then
                myListGroupBoxImagenes.Clear()
                ' In viewer mode the first row of the table layout gets a fixed height of 380.
                uxTableLayoutPanel.RowStyles(0).Height = 380

                'Columnas visibles en modo visor
                For Each oColumna As DataGridViewColumn In uxgrd.Columns
                    ' Visibility is decided by column name: any column not listed is hidden, so a
                    ' new grid column must be added to this list and to the one for normal mode to
                    ' appear.
                    Select Case oColumna.Name
                        Case "uxColumnIdArchivo", "uxColumnCarpeta", "uxColumnNombre", "uxColumnDocumento", "uxColumnVersionTotal", "uxColumnCheckBox"
                            oColumna.Visible = True
                        Case Else
                            oColumna.Visible = False
                    End Select
                Next

                ' Viewer mode shows the second panel with a minimum width of 650, lets the user
                ' move the splitter and selects whole rows.
                uxSplitContainer.Panel2Collapsed = False
                uxSplitContainer.Panel2MinSize = 650
                uxSplitContainer.IsSplitterFixed = False
                uxgrd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Else
                For Each oColumna As DataGridViewColumn In uxgrd.Columns
                    Select Case oColumna.Name
                        ' Normal mode shows the full set of columns, including the action columns
                        ' for open, download, print and mail, and collapses the side panel.
                        Case "uxColumnIdArchivo", "uxColumnCarpeta", "uxColumnArchivoTipo", "uxColumnNombre", "uxColumnDocumento", _
                             "uxColumnVersionTotal", "uxColumnIcono", "uxColumnAbrir", "uxColumnDescargar", "uxColumnImprimir", _
                             "uxColumnEnviarCorreo", "uxColumnFechaCreacionArchivo", "uxColumnFechaModificacionArchivo", _
                             "uxColumnFechaCreacionRegistro", "uxColumFechaModificacionRegistro", "uxColumnRutaDestino", "uxColumnTamano"
                            oColumna.Visible = True
                        Case Else
                            oColumna.Visible = False
                    End Select
                Next

                uxSplitContainer.Panel2Collapsed = True
            End If

            ' A preset list of owners replaces the single-owner filter: the names filter is
            ' checked and filled, and the single-owner filter is hidden.
            If sCadenaNombresPropietario <> String.Empty AndAlso sCadenaIdsPropietario <> String.Empty Then
                uxfltNombrePropietarios.Checked = True
                uxfltNombrePropietarios.Valor = sCadenaNombresPropietario
                uxfltPropietario.Visible = False
            End If

            uxfltTipoArchivo.AutoCargarDatos = True
            ' The identity parameter is set before CargaDatos so that the file-type list is loaded
            ' for the current user.
            uxfltTipoArchivo.ParametrosSelect.Parametros("@IdIdentidadConAcceso").Value = Recursos.Declaraciones.GLOBAL_IdIdentidad
            uxfltTipoArchivo.CargaDatos()

            If bTamanoPequeno Then
                Me.Width = 1000
                Me.Height = 550
            End If

            ' Uses a non-short-circuit And, so both operands are always evaluated. Filtrar is
            ' called directly with no sender or arguments, after the dimming effect is turned off.
            If bSinFiltros And uxgbxFiltros.Visible Then
                Me.RealizarEfectoAtenuacion = False
                Filtrar(Nothing, Nothing)
            End If
        Catch ex As Exception
            ' Any exception is logged and swallowed, so the form still opens with whatever part of
            ' the setup completed.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' EliminaBotonBarra is called with the strip and the button to remove. The Tags further
        ' down are still assigned to these buttons even when they were removed here.
        If bOcultarBotonNuevo Then
            ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        End If
        If bOcultarBotonModificar Then
            ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        End If
        If bOcultarBotonEliminar Then
            ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        End If

        ' Assigning and unassigning files share one flag: when it is False, both buttons are
        ' hidden and removed from the secondary strip, and when True they get their handlers.
        uxToolStripButtonAsignarArchivos.Visible = bAsignarDesasignarArchivosVisible
        uxToolStripButtonDeasignarArchivos.Visible = bAsignarDesasignarArchivosVisible
        If Not bAsignarDesasignarArchivosVisible Then
            ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonDeasignarArchivos)
            ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonAsignarArchivos)
        Else
            uxToolStripButtonAsignarArchivos.Tag = New EventHandler(AddressOf AsignarArchivo)
            uxToolStripButtonDeasignarArchivos.Tag = New EventHandler(AddressOf DesasignarArchivo)
        End If

        uxToolStripButtonAsignarPropietario.Visible = bAsignarPropietariosVisible
        If Not bAsignarPropietariosVisible Then
            ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonAsignarPropietario)
        Else
            uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietario)
        End If

        ' Each action button receives its handler as an EventHandler stored in Tag. The base
        ' implementation is called only after all of them are assigned.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Me.Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Me.Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)
        uxToolStripButtonEnviarCorreo.Tag = New EventHandler(AddressOf EnviarCorreo)
        uxToolStripButtonCopiarPropietario.Tag = New EventHandler(AddressOf CopiarArchivoPropietario)
        uxToolStripButtonDuplicar.Tag = New EventHandler(AddressOf DuplicarToolStripMenuItem_Click)
        uxToolStripButtonFirmarArchivo.Tag = New EventHandler(AddressOf FirmarArchivo)

        MyBase.EstablecerManejadoresAcciones()
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Icons come from the global resource manager by key. A missing key leaves the column
            ' image as Nothing.
            uxColumnDescargar.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("GuardarComo16"), Image)
            uxColumnAbrir.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Abrir16"), Image)
            uxColumnImprimir.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Imprimir16"), Image)
            uxColumnEnviarCorreo.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Correo16"), Image)

            ' When the form is not listing unassigned files and an owner type id was given, the
            ' type filter is checked, set through ControlUX.PonerValor and disabled.
            ' AsignarPropietario later tests that disabled state.
            If Not bMostrarNoAsignados AndAlso iIdTipoPropietario <> 0 Then
                uxfltTipoPropietario.Checked = True
                ControlUX.PonerValor(iIdTipoPropietario, uxfltTipoPropietario.ComboBox)
                uxfltTipoPropietario.Enabled = False
            End If

            ' The single-owner filter is locked only when there is a non-zero id and a non-empty
            ' name, since both the text and the value are filled.
            If Not bMostrarNoAsignados AndAlso iIdPropietario <> 0 AndAlso sNombrePropietario <> String.Empty Then
                uxfltPropietario.Checked = True
                uxfltPropietario.TextBox.Text = sNombrePropietario
                uxfltPropietario.Valor = iIdPropietario
                uxfltPropietario.Enabled = False
            End If

            ' VB gives And higher precedence than Or, so this reads as bCargarDatosAlIniciar Or
            ' (type, owner and name all set And Not bMostrarNoAsignados). Example: with type 5,
            ' owner 12, name set and bMostrarNoAsignados False, it searches. With
            ' bMostrarNoAsignados True, it searches only if bCargarDatosAlIniciar is True.
            If bCargarDatosAlIniciar Or (iIdTipoPropietario <> 0 AndAlso iIdPropietario <> 0 AndAlso sNombrePropietario <> String.Empty) And Not bMostrarNoAsignados Then
                Busqueda()
            End If

            ' The base PostInicializacion runs after the optional search and inside the same Try,
            ' so an exception in the search skips it.
            MyBase.PostInicializacion()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    'ASIGNACIONES PROPIETARIO/ARCHIVO
    Private Sub AsignarPropietario(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens the owner-assignment form for the selected file as a non-modal MDI child of the
        ' main form.
        Dim oformulariomodi As New ArchivosAsignaModiForm
        Dim r As DataRow
        Try
            ' Works on the grid's current row. When no row is selected, the message is shown and
            ' the handler returns.
            r = ControlUX.CogeRegistroActual(uxgrd)

            'Comprobamos que el usuario ha seleccionado un registro.
            If r Is Nothing Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación") : Exit Sub

            'Formulario
            oformulariomodi.Id = r("IdArchivo")
            ' The window title quotes the file's Nombre column.
            oformulariomodi.Text = "Asignar registros al archivo: '" & r("Nombre").ToString & "'"

            ' The owner type is copied only when this form's owner type filter is fixed (disabled).
            If uxfltTipoPropietario.Enabled = False Then
                ' The owner type is pre-selected only when PostInicializacion has locked it. A
                ' type the user chose freely is not carried over.
                oformulariomodi.uxcmbTipoPropietario.Valor = uxfltTipoPropietario.Valor
            End If
            
            ' Because Show does not block, the refresh is hooked to FormClosed: the grid is
            ' searched again once the child closes.
            oformulariomodi.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            oformulariomodi.Show()
            AddHandler oformulariomodi.FormClosed, AddressOf Me.CerradoFormularioAsignar
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Runs Busqueda again so that assignments made in the child form are reflected in the grid.
    ''' </summary>
    Private Sub CerradoFormularioAsignar(ByVal sender As Object, ByVal e As EventArgs)
        Busqueda()
    End Sub
    ''' <summary>
    ''' Downloads the selected row's document to a location picked in a save dialog, after rejecting
    ''' rows with ModoTrabajo 3 and rows without a document name.
    ''' </summary>
    Private Sub DescargarArchivo(ByVal sender As Object, ByVal e As EventArgs)
        Dim r As DataRow
        Dim stodestino As String
        Dim stooriginal As String
        Try
            r = ControlUX.CogeRegistroActual(uxgrd)

            'Comprobamos que el usuario ha seleccionado un registro.
            If r Is Nothing Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación") : Exit Sub

            'Comprobamos si estamos en modo carpeta de trabajo
            'entonces no dejaremos descargar estos archivos.
            If CType(r.Item("ModoTrabajo"), Integer) = 3 Then
                ' The row's ModoTrabajo value 3 is handled as a folder entry throughout this form:
                ' download is refused here, and AbrirArchivo opens it in Explorer.
                MsgBox("Las carpetas de trabajo no se pueden descargar.", MsgBoxStyle.Information, Nothing)
                Exit Sub
            End If

            'Comprobamos si el archivo ya esta asignado
            'si no lo esta no se podra descargar.
            If CType(Datos.IsNullOrNothing(r.Item("Documento"), ""), String) = "" Then
                ' A Null or empty Documento means no physical file is attached yet, so there is
                ' nothing to download.
                MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Descargar")
                Exit Sub
            End If

            ' The dialog starts with the stored document name, so the user only has to pick a
            ' folder.
            uxSaveFileDialog.FileName = Datos.IsNullOrNothing(r.Item("Documento"), String.Empty)

            If uxSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                stodestino = uxSaveFileDialog.FileName
                stooriginal = ""

                Select Case CType(r.Item("ModoGuardado"), Recursos.ModuloArchivos.TipoModoGuardado)
                    Case ModuloArchivos.TipoModoGuardado.Ruta
                        ' The path parts are joined with no separator added, so RutaDestino must
                        ' end with one: for example "C:\Docs\" and "a.pdf" give "C:\Docs\a.pdf".
                        ' WebSite joins DireccionWeb the same way.
                        stooriginal = r.Item("RutaDestino") & r.Item("Documento")
                    Case ModuloArchivos.TipoModoGuardado.WebSite
                        stooriginal = r.Item("DireccionWeb") & r.Item("Documento")
                    Case ModuloArchivos.TipoModoGuardado.Ftp
                        ' For Ftp only the document name is used as the source. The server, user
                        ' and password from the row are passed separately below. Any other storage
                        ' mode leaves the source empty.
                        stooriginal = r.Item("Documento")
                End Select

                ' The destination passed is the path chosen in the dialog. Null FTP columns are
                ' turned into empty strings before the call.
                BajarArchivo(CType(r.Item("IdArchivo"), Integer), uxSaveFileDialog.FileName, stooriginal, CType(r.Item("ModoGuardado"), ModuloArchivos.TipoModoGuardado), Datos.IsNullOrNothing(r.Item("Documento"), String.Empty), Datos.IsNullOrNothing(r.Item("ServidorFtp"), String.Empty), Datos.IsNullOrNothing(r.Item("UsuarioFtp"), String.Empty), Datos.IsNullOrNothing(r.Item("ContrasenaFtp"), String.Empty), True, True)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected file with its associated program, or shows its folder in Explorer for
    ''' ModoTrabajo 3, after warning if the file is shared by several owners.
    ''' </summary>
    Private Sub AbrirArchivo(ByVal sender As Object, ByVal e As EventArgs)
        Dim r As DataRow
        Dim odt As DataTable
        Dim stoarchivo As String = ""

        Try
            r = ControlUX.CogeRegistroActual(uxgrd)

            'Comprobamos si el usuario ha seleccionado un registro.
            If r Is Nothing Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación") : Exit Sub
            'Comprobamos si el archivo se encuentra asignado a más de un registro
            'para avisar al usuario antes de modificarlo.
            odt = Datos.Select("up_Archivos_Propietarios_Select_Simple", "@IdArchivo", r.Item("IdArchivo"))
            ' If the owner query returns more than one row, the user must answer Yes to go on. For
            ' example, 3 rows give "asignado a 3 registros distintos", and answering No or Cancel
            ' stops.
            If odt.Rows.Count > 1 Then
                If MsgBox("Vas a modificar un archivo que está asignado a " & odt.Rows.Count & " registros distintos." & vbNewLine & _
                        "¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> MsgBoxResult.Yes Then Exit Sub
            End If

            ' Only storage mode 1 (a path) can be opened directly. Modes 2 to 4 show a message
            ' asking the user to download and then exit, and mode 0 leaves the file path empty.
            Select Case CType(r.Item("ModoGuardado"), Integer)
                Case 0 'Nada
                Case 1 'Ruta
                    ' The file path is RutaDestino followed directly by Documento, as in
                    ' DescargarArchivo.
                    stoarchivo = r("RutaDestino").ToString + Datos.IsNullOrNothing(r("Documento").ToString, "")

                    ' The existence check is skipped for ModoTrabajo 3 because those rows are
                    ' opened as a folder rather than as a file.
                    If CType(r.Item("ModoTrabajo"), Integer) <> 3 AndAlso My.Computer.FileSystem.FileExists(stoarchivo) = False Then
                        MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", MsgBoxStyle.Information, "Abrir")
                        Exit Sub
                    End If

                Case 2 'Base de datos
                    MsgBox("Este archivo esta guardado en Base de datos, para abrirlo debe descargarselo.", MsgBoxStyle.Information, "Abrir")
                    Exit Sub
                Case 3 'Web
                    MsgBox("Este archivo esta guardado en un servidor web, para abrirlo debe descargarselo.", MsgBoxStyle.Information, "Abrir")
                    Exit Sub
                Case 4 'Ftp
                    MsgBox("Este archivo esta guardado en un servidor ftp, para abrirlo debe descargarselo.", MsgBoxStyle.Information, "Abrir")
                    Exit Sub
            End Select

            ' Process.Start opens the file through the shell, using the program associated with
            ' its extension. The Using block disposes only the Process object, not the program it
            ' launched.
            If CType(r.Item("ModoTrabajo"), Integer) <> 3 Then
                Using oProcess As New Process()
                    oProcess.StartInfo.FileName = stoarchivo
                    oProcess.EnableRaisingEvents = True
                    oProcess.Start()
                End Using
            Else
                'Mostramos la carpeta que contiene los archivos
                Shell("explorer.exe /root,""" & CType(r.Item("RutaDestino"), String) & """", AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a second instance of this form modally, listing files not yet assigned, and links
    ''' every file the user selects to the owner currently in the filters.
    ''' </summary>
    Private Sub AsignarArchivo(ByVal sender As Object, ByVal e As EventArgs)
        Dim oformulario As New ArchivosForm
        Dim r As DataRow
        Dim par As Datos.GestorParametros
        Try

            ' The child inherits the storage mode, destination and file name, and is put in
            ' selection mode. Its assign and owner buttons are hidden so that the dialog cannot
            ' start another nested assignment.
            oformulario.ModoGuardado = tModoGuardado
            oformulario.RutaDestino = sRutaDestino
            oformulario.NombreArchivo = sNombreArchivo
            oformulario.bSinFiltros = False
            oformulario.ModoSeleccion = True
            oformulario.AsignarDesasignarArchivosVisible = False
            oformulario.AsignarPropietariosVisible = False
            ' With MostrarNoAsignados True, the child's PostInicializacion neither locks the owner
            ' filters nor searches automatically, unless CargarDatosAlIniciar is set.
            oformulario.MostrarNoAsignados = True
            oformulario.IdPropietario = uxfltPropietario.Valor
            oformulario.NombrePropietario = uxfltPropietario.TextoTextBox
            oformulario.IdTipoPropietario = uxfltTipoPropietario.Valor
            oformulario.IdCampoEspecificoTipoPropietarioArchivosTipos = iIdCampoEspecificoTipoPropietarioArchivosTipos
            oformulario.Text = "Archivos sin asignar a: '" + uxfltPropietario.TextoTextBox + "'"
            ' ShowDialog blocks until the child closes, so RegistrosSeleccionadosDataTable is read
            ' only after the user has finished selecting.
            oformulario.ShowDialog()

            If oformulario.RegistrosSeleccionadosDataTable IsNot Nothing AndAlso oformulario.RegistrosSeleccionadosDataTable.Rows.Count > 0 Then
                'Recorremos los registros que han sido seleccionados y asignados.
                For Each r In oformulario.RegistrosSeleccionadosDataTable.Rows
                    'Asignamos las entrada del archivo a su asunto correspondiente
                    par = New Datos.GestorParametros
                    ' A new parameter set is built for each row. @IdArchivoPropietario is an
                    ' output parameter starting at 0, and the owner type and owner are read from
                    ' this form's filters.
                    par.Add("@IdArchivoPropietario", 0, ParameterDirection.Output)
                    par.Add("@IdArchivo", r("IdArchivo"))
                    par.Add("@IdTipoPropietario", uxfltTipoPropietario.Valor)
                    par.Add("@IdPropietario", uxfltPropietario.Valor)
                    par.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                    ' Each link is inserted separately. If one insert fails, the earlier ones stay
                    ' in place, the grid refresh below is skipped and the exception is logged.
                    Datos.Execute("up_Archivos_Propietarios_Insert", par)
                Next
                ' Only the grid rows whose IdArchivo matches the selected rows are refreshed,
                ' instead of running a full search.
                ControlUX.ActualizaGridVariosRegistros(uxgrd, "IdArchivo", oformulario.RegistrosSeleccionadosDataTable)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        Finally
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' whether or not the assignment succeeded.
            oformulario.Dispose()
        End Try
    End Sub
End Class
