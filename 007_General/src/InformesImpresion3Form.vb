' Lets the user pick which reports to produce and for which source records, then passes the chosen
' action (view, print, save, PDF or send) to an ImpresionInformes2 object through Procesar. On
' load the form applies the default send template, initialises that object and binds its reports
' table and source-records table to two grids. It copies the column layout from a caller's grid
' and merges e-mail addresses from stored queries into the source rows. Marks live in each table's
' "Imprimir" column as "Sí" or "No", and the column headers show how many rows are "Sí". A worker
' thread asks whether report updates exist and flashes the update button through Invoke, and .rpx
' reports can be opened in a designer form whose changes are written back when it closes.
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Recursos.Comun
Imports Recursos.Comun.Eventos
Imports Recursos
Imports Recursos.Declaraciones
Imports System.Linq
Imports System.Collections.Generic

''' <summary>
''' Callers must set ImpresionInformes before the form loads, because Load uses it at once.
''' DataGridView and ListaColumnasOcultar are optional and only shape the source grid.
''' </summary>
Public Class InformesImpresion3Form
    Inherits Recursos.Comun.ControlUX.GalvaraForm
    ''' <summary>
    ''' Shared across the whole form. Its tables back both grids, the check boxes and buttons write
    ''' its ConfiguracionEnviar and ConfiguracionGuardar settings, and its ProgresoReportado event
    ''' drives the progress label.
    ''' </summary>
    Private WithEvents myImpresionInformes As Recursos.ImpresionInformes2.ImpresionInformes2
    ''' <summary>
    ''' Caller's grid whose columns, order and styles are copied into uxgrdElementosOrigen. When it
    ''' is Nothing, the CampoId column is hidden instead.
    ''' </summary>
    Private myDataGridView As DataGridView
    ''' <summary>
    ''' Names of uxgrdElementosOrigen columns to hide after binding. Each name must match a column
    ''' there, or the lookup raises an exception that CargarElementosOrigen logs, which ends its
    ''' setup early.
    ''' </summary>
    Private myListColumnasOcultar As List(Of String)
    Private WithEvents myInformesPersonalizadosModiForm As InformesPersonalizadosModiForm
    Private WithEvents myInformesActualizacionForm As InformesActualizacionForm
    Private bMostrarOpcionesInformesPersonalizados As Boolean = True
    ''' <summary>
    ''' Set by ActualizarConfiguracionEnvios from the selected template and read only by the send
    ''' button to choose TipoEnvio.
    ''' </summary>
    Private bEnviarConOutlook As Boolean = True
    ''' <summary>
    ''' Header text of the source grid's mark column; ActualizarContadorSiElementosOrigen later
    ''' replaces it with "Imprimir (n)".
    ''' </summary>
    Private sTextoImprimir As String = "Imprimir"
    ''' <summary>
    ''' Holds the row of the most recent .rpx opened for editing. DiseñadorActiveReport_FormClosed
    ''' reads the file name and the original bytes from the row kept for each designer in
    ''' myDictInformesEditados.
    ''' </summary>
    Private myDataRowInformeEditado As DataRow
    ''' <summary>
    ''' Keyed by the designer form, so several designers open at once each keep the row that was
    ''' loaded when they opened. The close handler removes each entry.
    ''' </summary>
    Private myDictInformesEditados As New Dictionary(Of Form, DataRow)
    Private WithEvents myInformesConfiguracionEnviosForm As InformesConfiguracionEnviosForm
    ''' <summary>
    ''' Replaced with a new column during CargarElementosOrigen; a click in its cells shows the
    ''' tooltip listing the applicable reports.
    ''' </summary>
    Private WithEvents myColumnDetalles As New DataGridViewImageColumn
    ''' <summary>
    ''' A single tooltip reused for every row. It is hidden when the cell is left and before a new
    ''' one is shown.
    ''' </summary>
    Private myToolTip As New ToolTip

#Region "Constructor"

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Obtiene o establece el origen de datos
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>En fases posteriores cuando se integre la funcionalidad de los informes en el proyecto podría sustituirse por una
    ''' implementacion acorde con el proyecto global</remarks>
    Public Property ImpresionInformes() As ImpresionInformes2.ImpresionInformes2
        Get
            Return myImpresionInformes
        End Get
        Set(ByVal value As ImpresionInformes2.ImpresionInformes2)
            myImpresionInformes = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el datagridview que muestra los elementos de origen
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DataGridView() As DataGridView
        Get
            Return myDataGridView
        End Get
        Set(ByVal value As DataGridView)
            myDataGridView = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece una lista con las columnas a ocultar en el cuadro de seleccion de elementos de origen
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ListaColumnasOcultar() As List(Of String)
        Get
            Return myListColumnasOcultar
        End Get
        Set(ByVal value As List(Of String))
            myListColumnasOcultar = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece un valor indicando si mostrar las opciones para los informes personalizados
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MostrarOpcionesInformesPersonalizados() As Boolean
        Get
            Return bMostrarOpcionesInformesPersonalizados
        End Get
        Set(ByVal value As Boolean)
            bMostrarOpcionesInformesPersonalizados = value
        End Set
    End Property

#End Region

#Region "Eventos del formulario"

    ''' <summary>
    ''' The order matters. The grid is handed to the printing object before Inicializar, and both
    ''' grids are loaded before the e-mail merge, which looks for an Email column in the grid. The
    ''' counters run last, once both tables are bound. Any exception is logged and leaves the rest
    ''' of the setup undone.
    ''' </summary>
    Private Sub InformesImpresion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Recursos.Comun.ControlUX.CargaIconos(Me)

            ' This only warns; loading goes on, and later steps that use CampoId may fail and be
            ' logged.
            If String.IsNullOrEmpty(myImpresionInformes.CampoId) Then MsgBox("No se ha establecido el campo de la base de datos que contiene el valor id único de tabla.", MsgBoxStyle.Exclamation, "Error")
            myImpresionInformes.DataGridView = uxgrdElementosOrigen
            ' When there is no owner type, the button that saves to the files module stays
            ' disabled.
            If myImpresionInformes.IdTipoPropietario = 0 Then
                uxbtnGuardarEnModuloArchivos.Enabled = False
            End If
            ' CargarConfiguracionEnviosPredeterminada sets these check boxes again below, through
            ' ActualizarConfiguracionEnvios, and each change writes back to ConfiguracionEnviar
            ' through the CheckedChanged handlers.
            If myImpresionInformes.ConfiguracionEnviar.EnviarSinVisualizar Then
                uxchkEnviarSinVisualizar.Checked = True
            End If
            If myImpresionInformes.ConfiguracionEnviar.AgruparEmail Then
                uxchkAgruparEmail.Checked = True
            End If
            If myImpresionInformes.ConfiguracionEnviar.AgruparEnBlanco Then
                uxchkAgruparEnBlanco.Checked = True
            End If
            ' The match ignores case, so "Control" or "CONTROL" also keeps the beta and
            ' skip-download options visible.
            If GLOBAL_UsuarioNombre.ToLower() <> "control" Then
                uxchkInformeBeta.Visible = False
                uxchkOmitirDescarga.Visible = False
            End If
            CargarConfiguracionEnviosPredeterminada()
            myImpresionInformes.Inicializar()
            CargarInformes()
            CargarElementosOrigen()
            ' Addresses are merged from stored queries only when the caller set no e-mail field.
            If myImpresionInformes.ConfiguracionEnviar.CampoEmail = String.Empty Then
                CargarConsultasEmail()
            End If
            ' Runs on a new foreground thread while Load goes on. Its result reaches the UI only
            ' through MostrarBotonActualizaciones.
            Dim hilo As New Thread(AddressOf ComprobarActualizaciones)
            hilo.Start()

            ' The Marcar* routines change only the rows selected in a grid, while the MarcarTodos*
            ' routines change every row of the table.
            AddHandler uxbtnMarcarSiInformes.Click, AddressOf MarcarSiInformes
            AddHandler uxbtnMarcarTodosSiInformes.Click, AddressOf MarcarTodosSiInformes
            AddHandler uxbtnMarcarNoInformes.Click, AddressOf MarcarNoInformes
            AddHandler uxbtnMarcarTodosNoInformes.Click, AddressOf MarcarTodosNoInformes
            AddHandler uxbtnMarcarSiElementosOrigen.Click, AddressOf MarcarSiElementosOrigen
            AddHandler uxbtnMarcarTodosSiElementosOrigen.Click, AddressOf MarcarTodosSiElementosOrigen
            AddHandler uxbtnMarcarNoElementosOrigen.Click, AddressOf MarcarNoElementosOrigen
            AddHandler uxbtnMarcarTodosNoElementosOrigen.Click, AddressOf MarcarTodosNoElementosOrigen

            Call ControlarResolucion()

            ActualizarContadorSiInformes()
            ActualizarContadorSiElementosOrigen()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub CargarInformes()
        Try
            ' Binds the reports table; the grid's DataBindingComplete handler then fills the icon
            ' cells.
            Call Recursos.Comun.ControlUX.CargaGrid(myImpresionInformes.DataTableInformes, uxgrdInformes)
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the source grid in this order: a mark column and a details icon column, then copies
    ''' of the caller's columns, then binding the table and restoring the caller's order. Example:
    ''' caller columns A (DisplayIndex 2) and B (DisplayIndex 1) are applied B first, then A, and
    ''' afterwards Imprimir is moved to position 0.
    ''' </summary>
    Private Sub CargarElementosOrigen()
        Try
            ' Records each copied column's name and position, so the positions can be reapplied
            ' after binding adds the table's other columns.
            Dim dt As New DataTable
            dt.Columns.Add("Columna", GetType(System.String))
            dt.Columns.Add("DisplayIndex", GetType(System.Int32))

            uxgrdElementosOrigen.Columns.Add("Imprimir", sTextoImprimir)
            uxgrdElementosOrigen.Columns("Imprimir").DataPropertyName = "Imprimir"
            myColumnDetalles = New DataGridViewImageColumn()
            myColumnDetalles.Image = CType(GLOBAL_ResourceManager.GetObject("Buscar16"), Image)
            uxgrdElementosOrigen.Columns.Add(myColumnDetalles)
            Dim bCampoEncontrado As Boolean
            If Not myDataGridView Is Nothing Then
                bCampoEncontrado = True
                For Each dgvcolumna As DataGridViewColumn In myDataGridView.Columns
                    ' Icon columns and any image column are skipped. Each copied column keeps its
                    ' style, visibility, read-only state, frozen state and bound field.
                    If dgvcolumna.Name <> "uxColumnIconoDetalle" _
                                AndAlso dgvcolumna.Name <> "uxColumnIconoObservacion" _
                                AndAlso dgvcolumna.Name <> "uxColumnIconoArchivos" _
                                AndAlso dgvcolumna.GetType.ToString <> GetType(DataGridViewImageColumn).ToString Then
                        uxgrdElementosOrigen.Columns.Add(dgvcolumna.Name, dgvcolumna.HeaderText)
                        uxgrdElementosOrigen.Columns(dgvcolumna.Name).DefaultCellStyle = dgvcolumna.DefaultCellStyle
                        uxgrdElementosOrigen.Columns(dgvcolumna.Name).HeaderText = dgvcolumna.HeaderText
                        uxgrdElementosOrigen.Columns(dgvcolumna.Name).ToolTipText = dgvcolumna.ToolTipText
                        uxgrdElementosOrigen.Columns(dgvcolumna.Name).Visible = dgvcolumna.Visible
                        uxgrdElementosOrigen.Columns(dgvcolumna.Name).ReadOnly = dgvcolumna.ReadOnly
                        uxgrdElementosOrigen.Columns(dgvcolumna.Name).DataPropertyName = dgvcolumna.DataPropertyName
                        uxgrdElementosOrigen.Columns(dgvcolumna.Name).Frozen = dgvcolumna.Frozen
                        dt.Rows.Add(dgvcolumna.Name, dgvcolumna.DisplayIndex)
                    End If
                Next
            End If

            Call ControlUX.CargaGrid(myImpresionInformes.DataTableElementosOrigen, uxgrdElementosOrigen)
            ' The grid adds the table's other columns, as the notes below expect of the binding.
            uxgrdElementosOrigen.AutoGenerateColumns = True
            ' Setting DataSource to Nothing and back forces a rebind, so the table fields not yet
            ' in the grid get generated columns.
            uxgrdElementosOrigen.DataSource = Nothing
            uxgrdElementosOrigen.DataSource = myImpresionInformes.DataTableElementosOrigen

            ' bCampoEncontrado is True exactly when a caller grid was given; without one, the id
            ' column is hidden here.
            If Not bCampoEncontrado Then uxgrdElementosOrigen.Columns(myImpresionInformes.CampoId).Visible = False

            ' Columns are assigned in ascending DisplayIndex, which rebuilds the caller's order
            ' from left to right.
            Dim DataRows() As DataRow = dt.Select(String.Empty, "DisplayIndex")
            For Each dr As DataRow In DataRows
                uxgrdElementosOrigen.Columns(dr("Columna")).DisplayIndex = dr("DisplayIndex")
            Next
            uxgrdElementosOrigen.Columns("Imprimir").DisplayIndex = 0

            If myListColumnasOcultar IsNot Nothing Then
                For Each columna As String In myListColumnasOcultar
                    uxgrdElementosOrigen.Columns(columna).Visible = False
                Next
            End If

            ' Columns are first sized to their contents. The mark column is then fixed at 50
            ' pixels, so later header changes to "Imprimir (n)" do not resize it.
            Call ControlUX.FormatoRapidoGrid(uxgrdElementosOrigen, DataGridViewAutoSizeColumnsMode.AllCells)

            uxgrdElementosOrigen.Columns("Imprimir").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            uxgrdElementosOrigen.Columns("Imprimir").MinimumWidth = 50
            uxgrdElementosOrigen.Columns("Imprimir").Width = 50

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds an Email column to the source table and grid if it is missing. Then, for each selected
    ''' query of this print source, it runs the query against the ids of all source rows and appends
    ''' every new address to the matching row, separated by ";".
    ''' </summary>
    Private Sub CargarConsultasEmail()
        ' Errors here are logged. Addresses already merged stay in the table.
        Try
            ' The column is added even when no query exists. ConfiguracionEnviar.CampoEmail points
            ' to it only when at least one query row came back.
            If Not myImpresionInformes.DataTableElementosOrigen.Columns.Contains("Email") Then myImpresionInformes.DataTableElementosOrigen.Columns.Add("Email", GetType(System.String))
            Dim bCampoEncontrado As Boolean
            For Each dgvcolumna As DataGridViewColumn In uxgrdElementosOrigen.Columns
                If dgvcolumna.DataPropertyName = "Email" Then
                    bCampoEncontrado = True
                    Exit For
                End If
            Next
            If Not bCampoEncontrado Then
                uxgrdElementosOrigen.Columns.Add("uxColumnEmail", "Email")
                uxgrdElementosOrigen.Columns(uxgrdElementosOrigen.Columns.Count - 1).DataPropertyName = "Email"
                ' The new column is placed at the index given by the number of columns currently
                ' displayed.
                uxgrdElementosOrigen.Columns(uxgrdElementosOrigen.Columns.Count - 1).DisplayIndex = uxgrdElementosOrigen.DisplayedColumnCount(True)
            End If
            Dim _dtConsultas As DataTable
            _dtConsultas = Datos.Select("up_in_OrigenesImpresionConsultasEmail_Select", "@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion, "@Seleccionado", 1)
            If _dtConsultas.Rows.Count > 0 Then
                myImpresionInformes.ConfiguracionEnviar.CampoEmail = "Email"
            End If
            ' All source ids are joined with "," into one string that is passed to every query.
            Dim _sIds As String = Datos.CogeCadenaValores(myImpresionInformes.DataTableElementosOrigen, myImpresionInformes.CampoId, ","c)
            For Each _drConsulta As DataRow In _dtConsultas.Rows
                Dim _dtEmails As DataTable = Datos.Select("up_in_Informes_ConsultaEmail", "@IdsRegistrosAfectados", _sIds, "@SQL", _drConsulta("Consulta"))
                For Each _drRegistro As DataRow In myImpresionInformes.DataTableElementosOrigen.Rows
                    For Each _drEmail As DataRow In _dtEmails.Rows
                        ' Rows pair up on the source table's id column and the query result's Id
                        ' column. Both are converted with CInt, so a non-numeric id raises an
                        ' exception that is logged.
                        If CInt(_drRegistro(myImpresionInformes.CampoId)) = CInt(_drEmail("Id")) Then
                            ' Duplicates are skipped regardless of case. Example: a row holding
                            ' "one;two" gets nothing from a result "TWO", while a result "three"
                            ' makes it "one;two;three". An empty row takes the address alone, with
                            ' no leading ";".
                            If Datos.CogeTextoSinNulos(_drEmail("Email")) <> String.Empty _
                                AndAlso Not Datos.CogeTextoSinNulos(_drRegistro("Email")).ToLower.Split(";"c).Contains(Datos.CogeTextoSinNulos(_drEmail("Email")).ToLower) Then

                                If Datos.CogeTextoSinNulos(_drRegistro("Email")) = String.Empty Then
                                    _drRegistro("Email") = _drEmail("Email")
                                Else
                                    _drRegistro("Email") = _drRegistro("Email") & ";" & _drEmail("Email")
                                End If
                            End If
                        End If
                    Next
                Next
            Next

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Try/Finally has no Catch here: the cursor is restored, and any error from Procesar goes on
    ''' out of the event handler.
    ''' </summary>
    Private Sub uxbtnGuardarEnDisco_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnGuardarEnDisco.Click
        Try
            Cursor = Cursors.WaitCursor

            ' UsarModuloArchivos is set on every save, so the other save button's choice does not
            ' carry over. The other ConfiguracionGuardar values stay as the last button left them,
            ' including the PDF options set by the two PDF buttons.
            myImpresionInformes.ConfiguracionGuardar.UsarModuloArchivos = False
            myImpresionInformes.Procesar(Recursos.ImpresionInformes2.Accion.Guardar)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uxbtnGuardarEnModuloArchivos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnGuardarEnModuloArchivos.Click
        Try
            Cursor = Cursors.WaitCursor

            myImpresionInformes.ConfiguracionGuardar.UsarModuloArchivos = True
            myImpresionInformes.Procesar(Recursos.ImpresionInformes2.Accion.Guardar)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uxbtnVisualizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnVisualizar.Click
        Try
            Cursor = Cursors.WaitCursor

            myImpresionInformes.Procesar(Recursos.ImpresionInformes2.Accion.Visualizar)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uxbtnImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnImprimir.Click
        Try
            Cursor = Cursors.WaitCursor

            myImpresionInformes.Procesar(Recursos.ImpresionInformes2.Accion.Imprimir)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uxbtnGenerarPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnGenerarPDF.Click
        Try
            Cursor = Cursors.WaitCursor

            ' Asks for one PDF per output with no merging. These settings stay on
            ' ConfiguracionGuardar for later saves.
            myImpresionInformes.ConfiguracionGuardar.OpcionesGuardarComo = ImpresionInformes2.OpcionesGuardarComo.PDF
            myImpresionInformes.ConfiguracionGuardar.AccionGuardar = ImpresionInformes2.ConfiguracionGuardar.TipoAccionGuardar.GuardarTodos
            myImpresionInformes.ConfiguracionGuardar.UnirPDFs = False
            myImpresionInformes.Procesar(Recursos.ImpresionInformes2.Accion.Guardar)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uxbtnGenerarPDFCombinado_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnGenerarPDFCombinado.Click
        Try
            Cursor = Cursors.WaitCursor

            ' Sets grouping by source record and turns on UnirPDFs before saving.
            myImpresionInformes.ConfiguracionGuardar.OpcionesGuardarComo = ImpresionInformes2.OpcionesGuardarComo.PDF
            myImpresionInformes.ConfiguracionGuardar.AccionGuardar = ImpresionInformes2.ConfiguracionGuardar.TipoAccionGuardar.AgruparelementosOrigen
            myImpresionInformes.ConfiguracionGuardar.UnirPDFs = True
            myImpresionInformes.Procesar(Recursos.ImpresionInformes2.Accion.Guardar)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uxbtnEnviar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnEnviar.Click
        Try
            Cursor = Cursors.WaitCursor

            ' TipoEnvio follows bEnviarConOutlook, as last set by ActualizarConfiguracionEnvios.
            If bEnviarConOutlook Then
                myImpresionInformes.ConfiguracionEnviar.TipoEnvio = ImpresionInformes2.TipoEnvio.ConOutlook
            Else
                myImpresionInformes.ConfiguracionEnviar.TipoEnvio = ImpresionInformes2.TipoEnvio.SinOutlook
            End If

            myImpresionInformes.Procesar(Recursos.ImpresionInformes2.Accion.Enviar)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is modal. When it closes, its FormClosed handler reloads the reports and repeats
    ''' the update check.
    ''' </summary>
    Private Sub uxbtnActualizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnActualizar.Click
        Try
            myInformesActualizacionForm = New InformesActualizacionForm
            myInformesActualizacionForm.IdClienteAplicacion = myImpresionInformes.IdClienteAplicacion
            myInformesActualizacionForm.IdOrigenImpresion = myImpresionInformes.IdOrigenImpresion
            myInformesActualizacionForm.IdSociedad = myImpresionInformes.IdSociedad
            myInformesActualizacionForm.ShowDialog()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shrinks the form on short screens. A 768-pixel-high screen gives height 623, a 720-pixel one
    ''' gives 575, and both cap the width at 990. A screen of 769 pixels or more leaves the size
    ''' alone.
    ''' </summary>
    Private Sub ControlarResolucion()
        If Screen.PrimaryScreen.Bounds.Height < 721 Then
            Me.Height = 575
            If Me.Width > 990 Then Me.Width = 990
        ElseIf Screen.PrimaryScreen.Bounds.Height < 769 Then
            Me.Height = 623
            If Me.Width > 990 Then Me.Width = 990
        End If
    End Sub

#End Region

#Region "Controles"

    Private Sub uxchkAgruparInformes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkAgruparInformes.CheckedChanged
        myImpresionInformes.ConfiguracionEnviar.AgruparInformes = uxchkAgruparInformes.Checked
    End Sub

    ''' <summary>
    ''' With no template and e-mail grouping on, blank grouping becomes available (reset to off),
    ''' and report grouping is forced on and locked. In every other case blank grouping is turned
    ''' off and locked, and report grouping is unlocked.
    ''' </summary>
    Private Sub uxchkAgruparEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkAgruparEmail.CheckedChanged
        myImpresionInformes.ConfiguracionEnviar.AgruparEmail = uxchkAgruparEmail.Checked
        ' A Valor of 0 means no send template is selected.
        If uxfndPlantilla.Valor = 0 AndAlso myImpresionInformes.ConfiguracionEnviar.AgruparEmail Then
            uxchkAgruparEnBlanco.Enabled = True
            uxchkAgruparEnBlanco.Checked = False
            uxchkAgruparInformes.Enabled = False
            uxchkAgruparInformes.Checked = True
        Else
            uxchkAgruparEnBlanco.Enabled = False
            uxchkAgruparEnBlanco.Checked = False
            uxchkAgruparInformes.Enabled = True
        End If
    End Sub

    Private Sub uxchkAgruparEnBlanco_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkAgruparEnBlanco.CheckedChanged
        myImpresionInformes.ConfiguracionEnviar.AgruparEnBlanco = uxchkAgruparEnBlanco.Checked
    End Sub

    Private Sub uxchkEnviarSinVisualizar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkEnviarSinVisualizar.CheckedChanged
        myImpresionInformes.ConfiguracionEnviar.EnviarSinVisualizar = uxchkEnviarSinVisualizar.Checked
    End Sub

    ''' <summary>
    ''' Visible only for the user named "control"; see Load.
    ''' </summary>
    Private Sub uxchkInformeBeta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkInformeBeta.CheckedChanged
        myImpresionInformes.UsarInformeBeta = uxchkInformeBeta.Checked
    End Sub

    Private Sub uxchkOmitirDescarga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkOmitirDescarga.CheckedChanged
        myImpresionInformes.OmitirDescarga = uxchkOmitirDescarga.Checked
    End Sub

    ''' <summary>
    ''' Sets the type icon from the text after the last "." in the report name. Example:
    ''' "ventas.xlsx" gives "xlsx" and the Excel16 resource. A name with no "." yields the whole
    ''' name, matches no case and keeps whatever icon it had.
    ''' </summary>
    Private Sub uxgrdInformes_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrdInformes.DataBindingComplete
        Try
            Dim extension As String
            For Each dgvrInforme As DataGridViewRow In uxgrdInformes.Rows
                extension = Mid(dgvrInforme.Cells(uxColumnNombre.Name).Value, InStrRev(dgvrInforme.Cells(uxColumnNombre.Name).Value, ".") + 1, CStr(dgvrInforme.Cells(uxColumnNombre.Name).Value).Length)
                Select Case extension
                    Case "doc", "docx" : dgvrInforme.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Word16"), Image)
                    Case "xls", "xlsx" : dgvrInforme.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Excel16"), Image)
                    Case "pps", "ppsx" : dgvrInforme.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Powerpoint16"), Image)
                    Case "pdf" : dgvrInforme.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("PDF16"), Image)
                    Case "rpt" : dgvrInforme.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Hoja16"), Image)
                    Case "xml" : dgvrInforme.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Xml16"), Image)
                    Case "rpx" : dgvrInforme.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("ActiveReport16"), Image)
                End Select
                If Datos.CogeTextoSinNulos(dgvrInforme.Cells(uxColumnFormularioConfiguracion.Name).Value) <> String.Empty Then
                    dgvrInforme.Cells(uxColumnConfigurarInforme.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Configurar16"), Image)
                Else
                    ' A 1x1 bitmap leaves the configure cell blank for reports that have no
                    ' configuration form.
                    dgvrInforme.Cells(uxColumnConfigurarInforme.Name).Value = New Bitmap(1, 1)
                End If
            Next
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The clicked column decides the action. Imprimir toggles the in-memory mark, the configure
    ''' column opens the report's configuration form, and ImprimirPorDefecto toggles the default and
    ''' stores it at once.
    ''' </summary>
    Private Sub uxgrdInformes_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrdInformes.CellDoubleClick
        Try
            If uxgrdInformes.Rows.Count > 0 Then
                Dim dr As DataRow = ControlUX.CogeRegistroActual(uxgrdInformes)
                If e.ColumnIndex = uxColumnImprimir.Index Then
                    If CStr(dr("Imprimir")) = "Sí" Then
                        dr("Imprimir") = "No"
                    Else
                        dr("Imprimir") = "Sí"
                    End If
                    ActualizarContadorSiInformes()
                ElseIf e.ColumnIndex = uxColumnConfigurarInforme.Index Then
                    If Datos.CogeTextoSinNulos(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnFormularioConfiguracion.Name).Value) <> String.Empty Then
                        Dim objInformePadre As Object = Nothing
                        Dim myType As Type = Nothing
                        Dim frmInformePadre As Form = Nothing
                        Dim sFormulario As String = Datos.CogeTextoSinNulos(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnFormularioConfiguracion.Name).Value)

                        ' The configuration text has the form
                        ' "library/name;Name=Value,Name=Value". The part before "/" is a file
                        ' under GLOBAL_Ruta, and the part after it is passed as sFuncion. A text
                        ' without ";" or "/" raises an index error that is logged, and no form
                        ' opens.
                        Dim sFrmInforme() As String = sFormulario.Split(";"c)
                        Dim sParametros As String = sFrmInforme(1)
                        Dim sFormNomina() As String = sFrmInforme(0).Split("/"c)
                        Dim sClase As String = sFormNomina(0)
                        Dim sFuncion As String = sFormNomina(1)
                        ' This call fills objInformePadre and myType. Every later GetProperty
                        ' needs the created type to expose the named property.
                        Call ControlUX.InstanciarObjetoSinReferencia(objInformePadre, myType, GLOBAL_Ruta & "\" & sClase, sFuncion)

                        ' Comprobamos si el informe es del tipo active reports
                        Dim sNombreInforme As String = CStr(dr("Nombre")).ToLower
                        ' Names longer than four characters that end in ".rpx" are written from
                        ' the database to the temporary Informes folder. The designer form then
                        ' receives their path and parameters.
                        If sNombreInforme.Length > 4 AndAlso Microsoft.VisualBasic.Right(sNombreInforme, 4) = ".rpx" Then
                            myDataRowInformeEditado = Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", dr("IdInforme"))
                            If Not My.Computer.FileSystem.FileExists(WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes") Then My.Computer.FileSystem.CreateDirectory(WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes")
                            Dim sRutaInforme As String = WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes\" & sNombreInforme
                            Datos.ConvertirBinarioEnArchivo(sRutaInforme, CType(myDataRowInformeEditado("Informe"), Byte()))
                            ' Cargamos los parametros
                            Dim dtParametros As DataTable = Datos.Select("up_in_TiposDato_Select_OrigenImpresion", "@IdInforme", dr("IdInforme"), "@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion)
                            ' One key per non-empty parameter name, each with a placeholder value.
                            ' A repeated name makes Add throw, and the form does not open.
                            Dim dctParametrosReport As New Dictionary(Of String, String)
                            For Each _drParametro As DataRow In dtParametros.Rows
                                If Not Datos.IsNullOrNothingOrEmpty(_drParametro, "NombreParametro") Then dctParametrosReport.Add(_drParametro("NombreParametro"), 0)
                            Next
                            ' Only reports with Personalizado = 1 are saved back. For these the
                            ' form is tracked, so DiseñadorActiveReport_FormClosed can compare the
                            ' file with the bytes loaded here.
                            Dim bGuardarEnBD As Boolean = CInt(dr("Personalizado")) = 1
                            myType.GetProperty("Ruta").SetValue(objInformePadre, sRutaInforme, Nothing)
                            myType.GetProperty("ParametrosReport").SetValue(objInformePadre, dctParametrosReport, Nothing)
                            myType.GetProperty("GuardarEnBD").SetValue(objInformePadre, bGuardarEnBD, Nothing)

                            If bGuardarEnBD Then
                                frmInformePadre = CType(objInformePadre, Form)
                                AddHandler frmInformePadre.FormClosed, AddressOf DiseñadorActiveReport_FormClosed
                                myDictInformesEditados(frmInformePadre) = myDataRowInformeEditado
                            End If
                        End If

                        Dim sFuncionClases() As String = sParametros.Split(","c)
                        Dim sCampo, sValor As String
                        Dim iValor As Integer
                        ' Each "Name=Value" pair sets a property, and an empty entry ends the
                        ' loop. Example: "Id=5,Modo=x" sets Id to the Integer 5; for Modo the CInt
                        ' of "x" fails, so Modo receives the String "x".
                        For Each sFuncionClase As String In sFuncionClases
                            If sFuncionClase = String.Empty Then Exit For
                            Dim sParametro() As String = sFuncionClase.Split("="c)
                            sCampo = sParametro(0)
                            sValor = sParametro(1)
                            Try
                                iValor = CInt(sParametro(1))
                                myType.GetProperty(sCampo).SetValue(objInformePadre, iValor, Nothing)
                            Catch
                                sValor = sParametro(1)
                                myType.GetProperty(sCampo).SetValue(objInformePadre, sValor, Nothing)
                            End Try
                        Next
                        ' Every configuration form opens as a non-modal child of the main window,
                        ' whether or not it is an .rpx designer.
                        frmInformePadre = CType(objInformePadre, Form)
                        frmInformePadre.MdiParent = GLOBAL_FormularioPrincipalInstancia
                        frmInformePadre.Show()
                    End If
                ElseIf e.ColumnIndex = uxColumnImprimirPorDefectoTexto.Index Then
                    ' Unlike Imprimir, this default is stored at once for the pair of report and
                    ' print source.
                    If CInt(dr("ImprimirPorDefecto")) = 1 Then
                        dr("ImprimirPorDefecto") = 0
                        dr("ImprimirPorDefectoTexto") = "No"
                    Else
                        dr("ImprimirPorDefecto") = 1
                        dr("ImprimirPorDefectoTexto") = "Sí"
                    End If
                    Dim gp2 As New Datos.GestorParametros
                    gp2.Add("@IdInforme", dr("IdInforme"))
                    gp2.Add("@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion)
                    gp2.Add("@ImprimirPorDefecto", dr("ImprimirPorDefecto"))
                    Datos.Execute("up_in_Informes_OrigenesImpresion_Update_ImprimirPorDefecto", gp2)
                End If
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per tracked designer. The lookup is followed by removal, so the dictionary stops
    ''' holding the closed form. The file written when the designer opened is then read back.
    ''' </summary>
    Private Sub DiseñadorActiveReport_FormClosed(sender As Object, e As EventArgs)
        Try
            Dim drInforme As DataRow = myDictInformesEditados(CType(sender, Form))
            myDictInformesEditados.Remove(CType(sender, Form))
            ' The path is rebuilt from the row's name in lower case, the same way the path was
            ' built when the file was written.
            Dim sRuta As String = WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes\" & drInforme("Nombre").ToString.ToLower
            Dim arrInforme As Byte() = Datos.ConvertirArchivoEnBinario(sRuta)
            ' The update runs only when the file was read and its bytes differ from those loaded
            ' when the designer was opened.
            Dim bEstanIgual As Boolean = arrInforme IsNot Nothing AndAlso CType(drInforme("Informe"), Byte()).SequenceEqual(arrInforme)
            If Not bEstanIgual AndAlso arrInforme IsNot Nothing Then Call Datos.Execute("up_in_Informes_Update_Informe", "@IdInforme", drInforme("IdInforme"), "@Informe", arrInforme)
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A double click whose column index equals uxColumnImprimir.Index toggles the row's mark and
    ''' refreshes the header count.
    ''' </summary>
    Private Sub uxgrdElementosOrigen_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrdElementosOrigen.CellDoubleClick
        Try
            If uxgrdElementosOrigen.Rows.Count > 0 Then
                Dim dr As DataRow = ControlUX.CogeRegistroActual(uxgrdElementosOrigen)
                If e.ColumnIndex = uxColumnImprimir.Index Then
                    If CStr(dr("Imprimir")) = "Sí" Then
                        dr("Imprimir") = "No"
                    Else
                        dr("Imprimir") = "Sí"
                    End If
                    ActualizarContadorSiElementosOrigen()
                End If
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdElementosOrigen_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrdElementosOrigen.CellClick
        Try
            ' Row-header clicks carry column index -1, so only the details icon column shows the
            ' tooltip.
            If e.ColumnIndex = myColumnDetalles.Index Then
                Call MuestraInformacionElementoOrigenSeleccionado()
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Closing either child form reloads the reports table and reruns the update check.
    ''' </summary>
    Private Sub myInformesPersonalizadosModiForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesPersonalizadosModiForm.FormClosed
        Try
            Call ActualizarInformacion()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub myInformesActualizacionForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesActualizacionForm.FormClosed
        Try
            Call ActualizarInformacion()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " Configuración de envíos "

    ''' <summary>
    ''' Each button click creates a new configuration form and links it to the finder. The form's
    ''' FormClosed handler reapplies the selected template.
    ''' </summary>
    Private Sub uxfndPlantilla_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPlantilla.ClickBoton
        myInformesConfiguracionEnviosForm = New InformesConfiguracionEnviosForm
        myInformesConfiguracionEnviosForm.IdOrigenImpresion = myImpresionInformes.IdOrigenImpresion
        myInformesConfiguracionEnviosForm.IdTipoPropietario = myImpresionInformes.IdTipoPropietario
        myInformesConfiguracionEnviosForm.DataGridView = uxgrdElementosOrigen
        uxfndPlantilla.ControlEnlazado = myInformesConfiguracionEnviosForm
    End Sub

    ''' <summary>
    ''' AutoCargarDatos is switched on only for this explicit load, which is filtered by the current
    ''' print source.
    ''' </summary>
    Private Sub uxfndPlantilla_DatosNecesitados(sender As Object, e As EventArgs) Handles uxfndPlantilla.DatosNecesitados
        uxfndPlantilla.ParametrosSelect.Parametros("@IdOrigenImpresion").Value = myImpresionInformes.IdOrigenImpresion
        uxfndPlantilla.AutoCargarDatos = True
        uxfndPlantilla.CargaDatos()
        uxfndPlantilla.AutoCargarDatos = False
    End Sub

    Private Sub uxfndPlantilla_IdSeleccionadoCambiado(sender As Object, e As EventArgs) Handles uxfndPlantilla.IdSeleccionadoCambiado
        ActualizarConfiguracionEnvios()
    End Sub

    ''' <summary>
    ''' Unchecking clears the selected template, so ActualizarConfiguracionEnvios falls back to the
    ''' defaults.
    ''' </summary>
    Private Sub uxchkPlantilla_CheckedChanged(sender As Object, e As EventArgs) Handles uxchkPlantilla.CheckedChanged
        If uxchkPlantilla.Checked Then
            uxfndPlantilla.Enabled = True
        Else
            uxfndPlantilla.TextoTextBox = String.Empty
            uxfndPlantilla.Valor = 0
            uxfndPlantilla.Enabled = False
        End If
        ActualizarConfiguracionEnvios()
    End Sub

    Private Sub myInformesConfiguracionEnviosForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesConfiguracionEnviosForm.FormClosed
        ActualizarConfiguracionEnvios()
    End Sub

    ''' <summary>
    ''' Selects the print source's default template (first row only), or none, and then applies it.
    ''' Any error here is swallowed without logging and leaves the controls as they were.
    ''' </summary>
    Private Sub CargarConfiguracionEnviosPredeterminada()
        Try
            Dim _dtConfiguracion As DataTable = Datos.Select("up_in_ConfiguracionEnvios_Select", "@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion, "@Predeterminado", 1)
            If _dtConfiguracion.Rows.Count > 0 Then
                uxchkPlantilla.Checked = True
                uxfndPlantilla.TextoTextBox = Datos.CogeTextoSinNulos(_dtConfiguracion.Rows(0)("Nombre"))
                uxfndPlantilla.Valor = _dtConfiguracion.Rows(0)("IdConfiguracionEnvios")
            Else
                uxchkPlantilla.Checked = False
                uxfndPlantilla.TextoTextBox = String.Empty
                uxfndPlantilla.Valor = 0
            End If
            ActualizarConfiguracionEnvios()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A Valor above 0 loads the template and locks the grouping and send check boxes to its
    ''' values; 0 restores the defaults and unlocks them. In both cases IdConfiguracionEnvios ends
    ''' up equal to Valor, which is 0 when there is no template.
    ''' </summary>
    Private Sub ActualizarConfiguracionEnvios()
        If uxfndPlantilla.Valor > 0 Then
            uxchkAgruparInformes.Enabled = False
            uxchkAgruparEmail.Enabled = False
            uxchkAgruparEnBlanco.Enabled = False
            uxchkEnviarSinVisualizar.Enabled = False

            Dim _drConfiguracion As DataRow = Datos.SelectRegistro("up_in_ConfiguracionEnvios_Select", "@IdConfiguracionEnvios", uxfndPlantilla.Valor)
            ' A null EnviarConOutlook counts as 0.
            If CInt(Datos.IsNull(_drConfiguracion("EnviarConOutlook"), 0)) = 1 Then
                uxbtnEnviar.Image = CType(GLOBAL_ResourceManager.GetObject("AvisosEnviarMail"), Image)
                bEnviarConOutlook = False
            Else
                uxbtnEnviar.Image = CType(GLOBAL_ResourceManager.GetObject("Outlook"), Image)
                bEnviarConOutlook = True
            End If

            ' CheckedChanged fires only when the value changes. The same values are therefore also
            ' written straight to ConfiguracionEnviar below, so both always agree.
            uxchkAgruparInformes.Checked = IIf(CInt(_drConfiguracion("AgruparInformes")) = 1, True, False)
            uxchkAgruparEmail.Checked = IIf(CInt(_drConfiguracion("AgruparEmail")) = 1, True, False)
            ' Set after AgruparEmail, because that handler clears this box whenever a template is
            ' selected.
            uxchkAgruparEnBlanco.Checked = IIf(CInt(_drConfiguracion("AgruparEnBlanco")) = 1, True, False)
            uxchkEnviarSinVisualizar.Checked = IIf(CInt(_drConfiguracion("EnviarSinVisualizar")) = 1, True, False)
            ' Locked again because the AgruparEmail handler unlocks report grouping when a
            ' template is selected.
            uxchkAgruparInformes.Enabled = False
            myImpresionInformes.ConfiguracionEnviar.AgruparInformes = IIf(CInt(_drConfiguracion("AgruparInformes")) = 1, True, False)
            myImpresionInformes.ConfiguracionEnviar.AgruparEmail = IIf(CInt(_drConfiguracion("AgruparEmail")) = 1, True, False)
            myImpresionInformes.ConfiguracionEnviar.AgruparEnBlanco = IIf(CInt(_drConfiguracion("AgruparEnBlanco")) = 1, True, False)
            myImpresionInformes.ConfiguracionEnviar.EnviarSinVisualizar = IIf(CInt(_drConfiguracion("EnviarSinVisualizar")) = 1, True, False)
            myImpresionInformes.ConfiguracionEnviar.IncluirAdjuntosModuloArchivos = IIf(CInt(_drConfiguracion("IncluirAdjuntos")) = 1, True, False)
            ' MeterEnModuloArchivos is True only when the template names a file type to assign to
            ' the record.
            myImpresionInformes.ConfiguracionEnviar.MeterEnModuloArchivos = Not _drConfiguracion.IsNull("IdArchivoTipoAsignarAlRegistro")
        Else
            uxbtnEnviar.Image = CType(GLOBAL_ResourceManager.GetObject("Outlook"), Image)
            bEnviarConOutlook = True
            uxchkAgruparInformes.Enabled = True
            uxchkAgruparEmail.Enabled = True
            uxchkAgruparEnBlanco.Enabled = True
            uxchkEnviarSinVisualizar.Enabled = True
            uxchkAgruparInformes.Checked = True
            ' Setting this can run its handler, which with no template locks report grouping and
            ' forces it on.
            uxchkAgruparEmail.Checked = True
            uxchkAgruparEnBlanco.Checked = False
            uxchkEnviarSinVisualizar.Checked = False
            myImpresionInformes.ConfiguracionEnviar.IncluirAdjuntosModuloArchivos = False
            myImpresionInformes.ConfiguracionEnviar.MeterEnModuloArchivos = False
        End If
        myImpresionInformes.ConfiguracionEnviar.IdConfiguracionEnvios = uxfndPlantilla.Valor
    End Sub

#End Region

#Region "Informes"

    ''' <summary>
    ''' Actualiza toda la informacion del formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ActualizarInformacion()
        ' Reloads only the reports table; the source grid and the merged e-mail addresses are left
        ' as they are.
        Dim hilo As Thread
        myImpresionInformes.Inicializar()
        CargarInformes()
        hilo = New Thread(AddressOf ComprobarActualizaciones)
        hilo.Start()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by Load or ActualizarInformacion, so
    ''' ImpresionInformes2.ComprobarActualizaciones is called off the UI thread.
    ''' </summary>
    Private Sub ComprobarActualizaciones()
        Try
            MostrarBotonActualizaciones(myImpresionInformes.ComprobarActualizaciones)
        Catch ex As Exception
            ' The check is optional; if it fails or the form is gone, the button stays as it is.
        End Try
    End Sub

    Delegate Sub MostrarBotonActualizacionesCallBack(ByVal actualizar As Boolean)
    Private Sub MostrarBotonActualizaciones(ByVal actualizar As Boolean)
        ' Called from the worker thread. Invoke marshals the call to the UI thread and blocks
        ' until it runs; a form already closed has no thread to run it (under Mono Invoke then
        ' calls back here without end).
        If IsDisposed OrElse Not IsHandleCreated Then Exit Sub
        If uxbtnActualizar.InvokeRequired Then
            Dim d As New MostrarBotonActualizacionesCallBack(AddressOf MostrarBotonActualizaciones)
            uxbtnActualizar.Invoke(d, New Object() {actualizar})
        Else
            ' The button is flashed only when updates exist; otherwise it is left unchanged.
            If (actualizar) Then
                Call ControlUX.LlamaAtencion(uxbtnActualizar, 200, 40, Color.OrangeRed, 3)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Marca los informes seleccionados con Si
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MarcarSiInformes(ByVal sender As Object, ByVal e As EventArgs)
        ' Needs at least one selected row. The marks are changed through the grid, and then the
        ' header count is refreshed.
        Try
            Dim listDrFilasSeleccionadas As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If listDrFilasSeleccionadas Is Nothing OrElse listDrFilasSeleccionadas.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
            Else
                Call ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Imprimir", "Sí")
                Call ActualizarContadorSiInformes()
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every row of the reports table, not only the selected ones.
    ''' </summary>
    Private Sub MarcarTodosSiInformes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Call Datos.ActualizaValorRegistro(myImpresionInformes.DataTableInformes, "Imprimir", "Sí")
            Call ActualizarContadorSiInformes()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarNoInformes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim listDrFilasSeleccionadas As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If listDrFilasSeleccionadas Is Nothing OrElse listDrFilasSeleccionadas.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
            Else
                Call ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Imprimir", "No")
                Call ActualizarContadorSiInformes()
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarTodosNoInformes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Call Datos.ActualizaValorRegistro(myImpresionInformes.DataTableInformes, "Imprimir", "No")
            Call ActualizarContadorSiInformes()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Elementos de origen"


    ''' <summary>
    ''' Works the same way as MarcarSiInformes, but on the source grid.
    ''' </summary>
    Private Sub MarcarSiElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim listDrFilasSeleccionadas As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdElementosOrigen)
            If listDrFilasSeleccionadas Is Nothing OrElse listDrFilasSeleccionadas.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
            Else
                Call ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdElementosOrigen, "Imprimir", "Sí")
                Call ActualizarContadorSiElementosOrigen()
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarTodosSiElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Call Datos.ActualizaValorRegistro(myImpresionInformes.DataTableElementosOrigen, "Imprimir", "Sí")
            Call ActualizarContadorSiElementosOrigen()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarNoElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim listDrFilasSeleccionadas As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdElementosOrigen)
            If listDrFilasSeleccionadas Is Nothing OrElse listDrFilasSeleccionadas.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
            Else
                Call ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdElementosOrigen, "Imprimir", "No")
                Call ActualizarContadorSiElementosOrigen()
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarTodosNoElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Call Datos.ActualizaValorRegistro(myImpresionInformes.DataTableElementosOrigen, "Imprimir", "No")
            Call ActualizarContadorSiElementosOrigen()
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the details tooltip as soon as the current cell is left.
    ''' </summary>
    Private Sub uxgrdElementosOrigen_CellLeave(sender As Object, e As EventArgs) Handles uxgrdElementosOrigen.CellLeave
        myToolTip.Hide(Me)
    End Sub

    ''' <summary>
    ''' Can be called from any thread; off the UI thread it reruns itself through Invoke. It lists,
    ''' one per line, the descriptions of the reports that CogerInformes returns for the current row
    ''' and that are also marked "Sí" in the reports table.
    ''' </summary>
    Private Sub MuestraInformacionElementoOrigenSeleccionado()
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New Threads.TareaBasica(AddressOf MuestraInformacionElementoOrigenSeleccionado))
            Else
                myToolTip.Hide(Me)
                Dim drElementoOrigen As DataRow = ControlUX.CogeRegistroActual(uxgrdElementosOrigen)
                If Not drElementoOrigen Is Nothing Then
                    Dim drFilasOrigen As New List(Of DataRow)
                    drFilasOrigen.Add(drElementoOrigen)
                    Dim dtInformesElementosOrigen As DataTable = myImpresionInformes.CogerInformes(drFilasOrigen)
                    Dim sInformes As String = String.Empty
                    For Each dr As DataRow In dtInformesElementosOrigen.Rows
                        ' The filter text becomes, for example, "IdInforme = 12 AND Imprimir =
                        ' 'Sí'". A report marked "No" adds nothing.
                        Dim rowsInforme() As DataRow = myImpresionInformes.DataTableInformes.Select("IdInforme = " & Datos.CogeTextoSinNulos(dr("IdInforme")) & " AND Imprimir = 'Sí'")
                        If Not rowsInforme Is Nothing AndAlso rowsInforme.Length > 0 Then sInformes = sInformes & Datos.CogeTextoSinNulos(dr("Descripcion")) & vbCrLf
                    Next

                    myToolTip.ToolTipTitle = "Informes correspondientes"
                    ' Placed near the first cell of the current row, offset by the grid's position
                    ' plus 20 and 40 pixels. It stays for up to 99000 milliseconds unless it is
                    ' hidden earlier.
                    Dim cell_rect As Rectangle = _
                    uxgrdElementosOrigen.GetCellDisplayRectangle(0, uxgrdElementosOrigen.CurrentRow.Index, False)

                    myToolTip.Show(sInformes, Me, cell_rect.Location.X + uxgrdElementosOrigen.Location.X + 20, cell_rect.Location.Y + uxgrdElementosOrigen.Location.Y + 40, 99000)
                End If
            End If
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Example: the description "Generando" with element 3 of 10 gives "Generando. 3 de 10.". Other
    ''' states show only the description and a period.
    ''' </summary>
    Private Sub myImpresionInformes_ProgresoReportado(ByVal sender As Object, ByVal estado As EstadoProgresoEventArgs) Handles myImpresionInformes.ProgresoReportado
        If estado.EstadoProgreso = EstadoProgresoEventArgs.Estado.ReportandoProgreso Then
            uxlblProgreso.Text = estado.Descripcion & ". " & estado.ElementoActual.ToString & " de " & estado.ElementosTotales.ToString & "."
        Else
            uxlblProgreso.Text = estado.Descripcion & "."
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Counts the rows marked "Sí"; with three marked, the header reads "Imprimir (3)".
    ''' </summary>
    Private Sub ActualizarContadorSiInformes()
        Dim DataRows() As DataRow = myImpresionInformes.DataTableInformes.Select("Imprimir = 'Sí'")
        uxColumnImprimir.HeaderText = "Imprimir (" & DataRows.Length & ")"
    End Sub

    ''' <summary>
    ''' Same count for the source table, written to the header of the mark column created in
    ''' CargarElementosOrigen.
    ''' </summary>
    Private Sub ActualizarContadorSiElementosOrigen()
        Dim DataRows() As DataRow = myImpresionInformes.DataTableElementosOrigen.Select("Imprimir = 'Sí'")
        uxgrdElementosOrigen.Columns("Imprimir").HeaderText = "Imprimir (" & DataRows.Length & ")"
    End Sub

End Class
