' Lets the user pick which reports (upper grid) and which source records (lower grid) to process,
' then passes the chosen action to the shared ImpresionInformes object, which owns both data
' tables. Actions include saving to disk or the database, previewing, printing, making a PDF,
' sending e-mail and attaching files. On Load the form copies its options into that object, calls
' Inicializar, binds both grids, may merge e-mail addresses from stored queries, and starts a
' worker thread that checks for report updates and sends the result back to the update button.
' Checkbox handlers and the send-configuration finder keep the object's grouping and sending flags
' in step with the screen. Dialogs and designer windows opened from here report back through
' FormClosed handlers, which reload the report list or store the edited report file.
Option Strict On
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Public Class InformesImpresion2Form
    Inherits Recursos.Comun.ControlUX.GalvaraForm

#Region "Atributos"

    ''' <summary>
    ''' Load dereferences this object at once, so it must be assigned through this field or the
    ''' ImpresionInformes property before the form is shown.
    ''' </summary>
    Public myImpresionInformes As ImpresionInformes
    ''' <summary>
    ''' Caller's grid whose non-icon columns are copied into uxgrdElementosOrigen with their header,
    ''' style, visibility and order. When it is Nothing, only the table's own columns appear and the
    ''' id column is hidden.
    ''' </summary>
    Private myDataGridView As DataGridView
    ''' <summary>
    ''' Column names hidden after binding. Each name must exist in uxgrdElementosOrigen; otherwise
    ''' Columns.Item throws, the exception is logged, and the remaining hides and the final
    ''' formatting are skipped.
    ''' </summary>
    Private myListColumnasOcultar As List(Of String)
    ''' <summary>
    ''' Declared WithEvents so that closing the dialog reloads the report list. It is replaced each
    ''' time a dialog opens, so only the latest instance's FormClosed is handled.
    ''' </summary>
    Private WithEvents myInformesPersonalizadosModiForm As InformesPersonalizadosModiForm
    Private WithEvents myInformesActualizacionForm As InformesActualizacionForm
    Private bMostrarOpcionesInformesPersonalizados As Boolean
    Private sTextoImprimir As String = "Imprimir"
    Private sTextoTipoImpresion As String = "Tipo de impresión"
    ''' <summary>
    ''' Chooses the send path in uxbtnEnviarEmail_Click: True uses EnviarEmailOutlook with a
    ''' progress window, False uses EnviarEmailAvisos. Only ActualizarConfiguracionEnvios changes
    ''' it, and a stored EnviarConOutlook of 1 sets it to False.
    ''' </summary>
    Private bEnviarConOutlook As Boolean = True
    ''' <summary>
    ''' Scratch copy of a report row read from the database. It is set when a designer opens and is
    ''' reset from myInformesEditados when each designer closes, so it always matches the window
    ''' being handled.
    ''' </summary>
    Private myDataRowInformeEditado As DataRow
    ''' <summary>
    ''' Maps each open designer window of a custom report to the report row it edits, so several can
    ''' be open at once. An entry is added when the window opens and removed when it closes.
    ''' </summary>
    Private myInformesEditados As New Dictionary(Of Form, DataRow)
    Private WithEvents myInformesConfiguracionEnviosForm As InformesConfiguracionEnviosForm
    ''' <summary>
    ''' Written on the UI thread by MostrarBotonActualizaciones after the background update check.
    ''' </summary>
    Private _ResaltarBotonActualizacion As Boolean
    ''' <summary>
    ''' Same signature as MostrarBotonActualizaciones, so the worker thread can pass that method to
    ''' Control.Invoke.
    ''' </summary>
    Delegate Sub MostrarBotonActualizacionesCallBack(ByVal bActualizar As Boolean)

    ''' <summary>
    ''' Read by the worker thread started in Load, so it only takes effect if it is set before the
    ''' form loads.
    ''' </summary>
    Private _NoComprobarActualizaciones As Boolean
    ''' <summary>
    ''' Copied into the ImpresionInformes object in Load before Inicializar runs.
    ''' PonerPredeterminado reads it back from the object to decide whether to re-sort the report
    ''' grid.
    ''' </summary>
    Private _CombinarConInformesPropios As Boolean
#End Region

#Region "Propiedades"

    Public Property ImpresionInformes() As ImpresionInformes
        Get
            Return myImpresionInformes
        End Get
        Set(ByVal value As ImpresionInformes)
            myImpresionInformes = value
        End Set
    End Property

    Public Property DataGridView() As DataGridView
        Get
            Return myDataGridView
        End Get
        Set(ByVal value As DataGridView)
            myDataGridView = value
        End Set
    End Property

    Public Property ListaColumnasOcultar() As List(Of String)
        Get
            Return myListColumnasOcultar
        End Get
        Set(ByVal value As List(Of String))
            myListColumnasOcultar = value
        End Set
    End Property

    ''' <summary>
    ''' Read only in Load, where True shows the custom-report group box. Setting it later has no
    ''' effect.
    ''' </summary>
    Public Property MostrarOpcionesInformesPersonalizados() As Boolean
        Get
            Return bMostrarOpcionesInformesPersonalizados
        End Get
        Set(ByVal value As Boolean)
            bMostrarOpcionesInformesPersonalizados = value
        End Set
    End Property

    ''' <summary>
    ''' Used as the header of the print column in both grids, and only during Load.
    ''' </summary>
    Public Property TextoImprimir() As String
        Get
            Return sTextoImprimir
        End Get
        Set(ByVal value As String)
            sTextoImprimir = value
        End Set
    End Property

    Public Property TextoTipoImpresion() As String
        Get
            Return sTextoTipoImpresion
        End Get
        Set(ByVal value As String)
            sTextoTipoImpresion = value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad que hay que asginar (posiblemente en cada carga).
    ''' </summary>
    ''' <remarks>Si esta a true se resalta el botón de actualización.</remarks>
    Public Property ResaltarBotonActualizacion() As Boolean
        Get
            Return _ResaltarBotonActualizacion
        End Get
        Set(ByVal value As Boolean)
            _ResaltarBotonActualizacion = value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad que hay que asginar (posiblemente en cada carga).
    ''' </summary>
    Public Property NoComprobarActualizaciones() As Boolean
        Get
            Return _NoComprobarActualizaciones
        End Get
        Set(ByVal value As Boolean)
            _NoComprobarActualizaciones = value
        End Set
    End Property

    ''' <summary>
    ''' Has effect only if set before Load, which hands it to the object ahead of Inicializar.
    ''' </summary>
    Public Property CombinarConInformesPropios() As Boolean
        Get
            Return _CombinarConInformesPropios
        End Get
        Set(ByVal value As Boolean)
            _CombinarConInformesPropios = value
        End Set
    End Property
#End Region

#Region "Métodos"

#Region "Eventos"

    ''' <summary>
    ''' The order is important. The grid and the CombinarConInformesPropios flag go to the object
    ''' before Inicializar, Inicializar runs before the grids are bound, and the grids are bound
    ''' before the e-mail merge, which looks for an existing Email grid column. Any exception is
    ''' logged and skips every later step, including the AddHandler calls.
    ''' </summary>
    Public Sub InformesImpresion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Recursos.Comun.ControlUX.CargaIconos(Me)

            ' Only warns and carries on. Hiding the id column and collecting record ids for the
            ' e-mail queries both use CampoValorId later.
            If String.IsNullOrEmpty(myImpresionInformes.CampoValorId) Then
                MsgBox("No se ha establecido el campo de la base de datos que contiene el valor id único de tabla, que se necesita para ocultar la columna del grid.", MsgBoxStyle.Exclamation, "Error")
            End If
            ' From here on the object works with this form's source grid, not the caller's grid.
            myImpresionInformes.DataGridView = uxgrdElementosOrigen
            ' A zero owner type disables the two actions that write to stored records: saving to
            ' the database and attaching files.
            If myImpresionInformes.IdTipoPropietario = 0 Then
                uxbtnGuardarEnBBDD.Enabled = False
                uxbtnAdjuntarArchivos.Enabled = False
            End If
            ' Setting Checked raises each CheckedChanged handler, which writes the same value back
            ' to the object. The uxchkAgruparEmail handler also unchecks uxchkAgruparEnBlanco, so
            ' the blank-group flag is applied after it and can restore the check.
            If myImpresionInformes.EnviarSinVisualizar Then
                uxchkEnviarSinVisualizar.Checked = True
            End If
            If myImpresionInformes.AgruparEmail Then
                uxchkAgruparEmail.Checked = True
            End If
            If myImpresionInformes.AgruparEmailsEnBlanco Then
                uxchkAgruparEnBlanco.Checked = True
            End If

            If bMostrarOpcionesInformesPersonalizados Then
                uxgbxInformesPersonalizados.Visible = True
            End If

            'Temporal, solo para la fase de login (de momento).
            If Declaraciones.GLOBAL_UsuarioNombre.ToLower <> "control" Then
                uxchkInformeBeta.Visible = False
                uxchkOmitirDescarga.Visible = False
            End If

            ' Must be copied before Inicializar, which builds the report list the object exposes.
            myImpresionInformes.CombinarConInformesPropios = CombinarConInformesPropios
            myImpresionInformes.Inicializar()
            ' Checking uxchkPrueba raises its handler, which shows the send-configuration group
            ' and loads the default configuration. The next visibility assignment covers the
            ' unchecked case.
            If myImpresionInformes.FuncionalidadPrueba Then
                uxchkPrueba.Checked = True
            End If
            uxColumnImprimir.HeaderText = sTextoImprimir
            uxColumnTipoImpresion.HeaderText = sTextoTipoImpresion

            uxgbxConfiguracionEnvios.Visible = uxchkPrueba.Checked

            ' CargarElementosOrigen must run before CargarConsultasEmail, which checks the grid it
            ' builds for a column already bound to Email.
            CargarInformes()
            CargarElementosOrigen()

            'Si el e-mail se coge de una consulta en modo guid, para no tener que traerme todas las columnas.
            If myImpresionInformes.CampoValorEmail = String.Empty Then
                CargarConsultasEmail()
            End If

            'Comprobar si hay actualizaciones pendientes de descargar.
            Dim oVT As New System.Threading.Thread(AddressOf ComprobarActualizaciones)
            oVT.Start()
            ' Attached once here instead of with Handles. The selection helpers below work on the
            ' two grids bound just above.
            AddHandler uxbtnMarcarSiInformes.Click, AddressOf MarcarSiInformes
            AddHandler uxbtnMarcarTodosSiInformes.Click, AddressOf MarcarTodosSiInformes
            AddHandler uxbtnMarcarNoInformes.Click, AddressOf MarcarNoInformes
            AddHandler uxbtnMarcarTodosNoInformes.Click, AddressOf MarcarTodosNoInformes

            AddHandler uxbtnMarcarSiElementosOrigen.Click, AddressOf MarcarSiElementosOrigen
            AddHandler uxbtnMarcarTodosSiElementosOrigen.Click, AddressOf MarcarTodosSiElementosOrigen
            AddHandler uxbtnMarcarNoElementosOrigen.Click, AddressOf MarcarNoElementosOrigen
            AddHandler uxbtnMarcarTodosNoElementosOrigen.Click, AddressOf MarcarTodosNoElementosOrigen

            AddHandler uxbtnMarcarIndividual.Click, AddressOf MarcarIndividual
            AddHandler uxbtnMarcarPaginado.Click, AddressOf MarcarPaginado
            AddHandler uxbtnPonerPredeterminado.Click, AddressOf PonerPredeterminado
            AddHandler uxbtnPonerPredeterminadoNo.Click, AddressOf PonerPredeterminadoNo

            ' Runs last so the size fits the screen after the grids have been filled and
            ' auto-sized.
            ControlarResolucion()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub InicializarConfiguracionInformes()

    End Sub

#Region "uxgrdInformes"

    ''' <summary>
    ''' CargaGrid binds the object's report table to uxgrdInformes. Binding raises
    ''' DataBindingComplete, which draws the type and configuration icons. This also runs after each
    ''' ActualizarInformacion.
    ''' </summary>
    Private Sub CargarInformes()
        Try
            Recursos.Comun.ControlUX.CargaGrid(myImpresionInformes.DataTableInformes, uxgrdInformes)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxgrdElementosOrigen"

    ''' <summary>
    ''' Builds the source grid from the caller's grid, binds the object's source table, and restores
    ''' the caller's column order. dtColumnas keeps each copied column's name and display index,
    ''' because the rebinding below can reorder columns.
    ''' </summary>
    Private Sub CargarElementosOrigen()
        Try
            Dim dtColumnas As New DataTable
            dtColumnas.Columns.Add("Columna", GetType(String))
            dtColumnas.Columns.Add("DisplayIndex", GetType(Integer))

            ' The print flag column is added first and bound to the table's Imprimir field. It is
            ' moved to position 0 after the order is restored.
            uxgrdElementosOrigen.Columns.Add("Imprimir", sTextoImprimir)
            uxgrdElementosOrigen.Columns.Item("Imprimir").DataPropertyName = "Imprimir"
            Dim bIdVisible As Boolean
            ' bIdVisible is True only when a caller grid is given. In that case the id column
            ' keeps whatever visibility the copied columns give it.
            If myDataGridView IsNot Nothing Then
                bIdVisible = True
                ' Moves the three icon columns to the last display position one at a time,
                ' shifting the others left. With columns A(0), icon(1), B(2), the icon goes to 2
                ' and B drops to 1, so the indices recorded next are A 0 and B 1.
                For Each oColum As DataGridViewColumn In myDataGridView.Columns
                    If oColum.Name = "uxColumnIconoDetalle" OrElse oColum.Name = "uxColumnIconoObservacion" OrElse oColum.Name = "uxColumnIconoArchivos" Then
                        oColum.DisplayIndex = myDataGridView.Columns.Count - 1
                    End If
                Next
                ' The icon columns are skipped by name. Every other copied column keeps its
                ' binding through DataPropertyName, so the later data binding fills it from the
                ' field of that name.
                For Each oColum As DataGridViewColumn In myDataGridView.Columns
                    If oColum.Name <> "uxColumnIconoDetalle" AndAlso _
                        oColum.Name <> "uxColumnIconoObservacion" AndAlso _
                        oColum.Name <> "uxColumnIconoArchivos" AndAlso _
                        oColum.CellType.ToString <> GetType(DataGridViewImageColumn).ToString Then
                        uxgrdElementosOrigen.Columns.Add(oColum.Name, oColum.HeaderText)
                        uxgrdElementosOrigen.Columns.Item(oColum.Name).DefaultCellStyle = oColum.DefaultCellStyle
                        uxgrdElementosOrigen.Columns.Item(oColum.Name).HeaderText = oColum.HeaderText
                        uxgrdElementosOrigen.Columns.Item(oColum.Name).ToolTipText = oColum.ToolTipText
                        uxgrdElementosOrigen.Columns.Item(oColum.Name).Visible = oColum.Visible
                        uxgrdElementosOrigen.Columns.Item(oColum.Name).ReadOnly = oColum.ReadOnly
                        uxgrdElementosOrigen.Columns.Item(oColum.Name).DataPropertyName = oColum.DataPropertyName
                        uxgrdElementosOrigen.Columns.Item(oColum.Name).Frozen = oColum.Frozen
                        ' The display index is read after the icon columns were moved, so the
                        ' recorded order has no gaps left by them.
                        dtColumnas.Rows.Add(New Object() {oColum.Name, oColum.DisplayIndex})
                    End If
                Next
            End If

            ' CargaGrid binds the source table first; the lines after it rebind with
            ' AutoGenerateColumns on.
            Recursos.Comun.ControlUX.CargaGrid(myImpresionInformes.DataTableElementosOrigen, uxgrdElementosOrigen)
            uxgrdElementosOrigen.AutoGenerateColumns = True
            ' Binding again makes the grid add the table's other columns now that it may.
            uxgrdElementosOrigen.DataSource = Nothing
            uxgrdElementosOrigen.DataSource = myImpresionInformes.DataTableElementosOrigen
            ' Without a caller grid, the column named by CampoValorId is hidden. If that name is
            ' empty or missing, Columns.Item throws, the exception is logged, and the rest of the
            ' setup is skipped.
            If Not bIdVisible Then
                uxgrdElementosOrigen.Columns.Item(myImpresionInformes.CampoValorId).Visible = False
            End If

            ' Restores the positions in increasing DisplayIndex order, so each assignment leaves
            ' the ones already placed where they are. For example, recorded A 0 and B 1 are set as
            ' A then B.
            Dim aFilas() As DataRow = dtColumnas.Select(String.Empty, "DisplayIndex")
            For Each oFila As DataRow In aFilas
                uxgrdElementosOrigen.Columns.Item(CStr(oFila("Columna"))).DisplayIndex = CInt(oFila("DisplayIndex"))
            Next
            ' Overrides any recorded position so the print flag is always the first column shown.
            uxgrdElementosOrigen.Columns.Item("Imprimir").DisplayIndex = 0
            If myListColumnasOcultar IsNot Nothing Then
                For Each oColumnaOcultar As String In myListColumnasOcultar
                    uxgrdElementosOrigen.Columns.Item(oColumnaOcultar).Visible = False
                Next
            End If
            ' Runs last so the column widths account for the columns just hidden.
            Recursos.Comun.ControlUX.FormatoRapidoGrid(uxgrdElementosOrigen, DataGridViewAutoSizeColumnsMode.AllCells)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers e-mail addresses for each source record from the stored queries of this print origin
    ''' that are marked as selected. The addresses are added to the record's Email field as a
    ''' semicolon list.
    ''' </summary>
    Private Sub CargarConsultasEmail()
        Try
            'Cargo las consultas de los datos de e-mail en grid.
            If Not myImpresionInformes.DataTableElementosOrigen.Columns.Contains("Email") Then
                myImpresionInformes.DataTableElementosOrigen.Columns.Add("Email", GetType(String))
            End If
            Dim bColumnaExistente As Boolean
            ' Looks for any grid column already bound to Email, which includes one generated
            ' automatically. This avoids adding a second one.
            For Each oColumna As DataGridViewColumn In uxgrdElementosOrigen.Columns
                If oColumna.DataPropertyName = "Email" Then
                    bColumnaExistente = True
                    Exit For
                End If
            Next
            If Not bColumnaExistente Then
                uxgrdElementosOrigen.Columns.Add("uxColumnEmail", "Email")
                uxgrdElementosOrigen.Columns(uxgrdElementosOrigen.Columns.Count - 1).DataPropertyName = "Email"
                ' The new column is placed at an index equal to the number of columns now
                ' displayed, counting partly shown ones.
                uxgrdElementosOrigen.Columns(uxgrdElementosOrigen.Columns.Count - 1).DisplayIndex = uxgrdElementosOrigen.DisplayedColumnCount(True)
            End If

            Dim dtConsultas As DataTable = Recursos.Comun.Datos.Select("up_in_OrigenesImpresionConsultasEmail_Select", _
                                                      "@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion, _
                                                      "@Seleccionado", 1)
            ' Any selected query makes the object read addresses from this Email column. With no
            ' queries, CampoValorEmail stays empty and the column stays blank.
            If dtConsultas.Rows.Count > 0 Then
                myImpresionInformes.CampoValorEmail = "Email"
            End If

            ' The ids of all source records from the CampoValorId field, joined with commas, are
            ' sent to each query so it returns only matching rows.
            Dim sIdsRegistrosAfectados As String = Recursos.Comun.Datos.CogeCadenaValores(myImpresionInformes.DataTableElementosOrigen, myImpresionInformes.CampoValorId, ","c)
            ' Each stored query text goes to the procedure as @SQL. Its result must have Id and
            ' Email columns for the matching below.
            For Each oFilaConsultaSQL As DataRow In dtConsultas.Rows
                Dim dtConsultaDatosEJecutada As DataTable = Recursos.Comun.Datos.Select("up_in_Informes_ConsultaEmail", _
                                                          "@IdsRegistrosAfectados", sIdsRegistrosAfectados, _
                                                          "@SQL", oFilaConsultaSQL("Consulta"))

                ' Compares every source row with every result row, so the cost grows with the
                ' product of both counts. Both ids go through CInt, so they must be numeric.
                For Each oFilaDataTableElementosOrigen As DataRow In myImpresionInformes.DataTableElementosOrigen.Rows
                    For Each oFilaConsultaEjecutada As DataRow In dtConsultaDatosEJecutada.Rows
                        ' An address is added only if the ids match, the result address is not
                        ' blank, and the address is not already in the row's list, compared in
                        ' lower case. For example, "A;B" with result "b" is left unchanged, while
                        ' result "C" gives "A;B;C".
                        If CInt(oFilaDataTableElementosOrigen(myImpresionInformes.CampoValorId)) = CInt(oFilaConsultaEjecutada("Id")) AndAlso _
                            Recursos.Comun.Datos.CogeTextoSinNulos(oFilaConsultaEjecutada("Email")) <> String.Empty AndAlso _
                            Not (Recursos.Comun.Datos.CogeTextoSinNulos(oFilaDataTableElementosOrigen("Email")).ToLower.Split(";"c).Contains(Recursos.Comun.Datos.CogeTextoSinNulos(oFilaConsultaEjecutada("Email")).ToLower)) Then
                            ' An empty field takes the address alone, so the list never starts
                            ' with a semicolon.
                            If Recursos.Comun.Datos.CogeTextoSinNulos(oFilaDataTableElementosOrigen("Email")) = String.Empty Then
                                oFilaDataTableElementosOrigen("Email") = oFilaConsultaEjecutada("Email")
                            Else
                                oFilaDataTableElementosOrigen("Email") = CStr(oFilaDataTableElementosOrigen("Email")) & ";" & CStr(oFilaConsultaEjecutada("Email"))
                            End If

                        End If
                    Next
                Next
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnGuardarEnDisco"

    ''' <summary>
    ''' There is no Catch here. An exception from GuardarEnDisco skips the completion message and
    ''' goes up to the caller, while Finally still restores the cursor.
    ''' </summary>
    Public Sub uxbtnGuardarEnDisco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardarEnDisco.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            myImpresionInformes.GuardarEnDisco()
            MsgBox("Operación completada.", MsgBoxStyle.Information, "Información")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "uxbtnGuardarEnBBDD"

    ''' <summary>
    ''' This handler and the view, print and PDF handlers below pass the request straight to the
    ''' object with no Catch, so their exceptions are not logged here.
    ''' </summary>
    Private Sub uxbtnGuardarEnBBDD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardarEnBBDD.Click
        myImpresionInformes.GuardarEnBBDD()
    End Sub

#End Region

#Region "uxbtnVisualizar"

    Public Sub uxbtnVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnVisualizar.Click
        myImpresionInformes.Visualizar()
    End Sub

#End Region

#Region "uxbtnVisualizarEnBlanco"

    Private Sub uxbtnVisualizarEnBlanco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnVisualizarEnBlanco.Click
        myImpresionInformes.VisualizarEnBlanco()
    End Sub

#End Region

#Region "uxbtnImprimir"

    Public Sub uxbtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnImprimir.Click
        myImpresionInformes.Imprimir()
    End Sub

#End Region

#Region "uxbtnGenerarPDF"

    Public Sub uxbtnGenerarPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGenerarPDF.Click
        myImpresionInformes.GenerarPDF()
    End Sub

#End Region

#Region "uxbtnEnviarEmail"

    ''' <summary>
    ''' The wait cursor is restored by Finally even if sending throws. Any exception then goes up to
    ''' the caller, because there is no Catch.
    ''' </summary>
    Public Sub uxbtnEnviarEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEnviarEmail.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If bEnviarConOutlook Then
                ' The progress window opens as a child of the main MDI form and is handed to the
                ' object before the send, so the send can report progress in it.
                Dim oForm As New Recursos.BarraProgresoForm
                oForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                oForm.Show()
                myImpresionInformes.BarraProgresoForm = oForm
                myImpresionInformes.EnviarEmailOutlook()
            Else
                ' This path gets no progress window.
                myImpresionInformes.EnviarEmailAvisos()
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "uxbtnCopiarInformePersonalizado"

    ''' <summary>
    ''' Opens the custom-report dialog in duplicate mode on the current report, passing its paging
    ''' setting. The list reloads through the WithEvents FormClosed handler once the dialog closes.
    ''' </summary>
    Private Sub uxbtnCopiarInformePersonalizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnCopiarInformePersonalizado.Click
        Try
            Dim dRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdInformes)
            ' With no current row, nothing happens and no message is shown.
            If dRow IsNot Nothing Then
                myInformesPersonalizadosModiForm = New InformesPersonalizadosModiForm
                myInformesPersonalizadosModiForm.ImpresionInformes = myImpresionInformes
                myInformesPersonalizadosModiForm.ModoDuplicar = True
                myInformesPersonalizadosModiForm.Id = CInt(dRow("IdInforme"))
                myInformesPersonalizadosModiForm.PermitirPaginacionValor = CInt(dRow("PermitePaginacion"))
                myInformesPersonalizadosModiForm.ShowDialog()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnAñadirInformePersonalizado"

    ''' <summary>
    ''' A new report has no Id. Paging is allowed but starts at value 0.
    ''' </summary>
    Private Sub uxbtnAñadirInformePersonalizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirInformePersonalizado.Click
        Try
            myInformesPersonalizadosModiForm = New InformesPersonalizadosModiForm
            myInformesPersonalizadosModiForm.ImpresionInformes = myImpresionInformes
            myInformesPersonalizadosModiForm.PermitirPaginacion = True
            myInformesPersonalizadosModiForm.PermitirPaginacionValor = 0
            myInformesPersonalizadosModiForm.ShowDialog()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnModificarInformePersonalizado"

    ''' <summary>
    ''' Only custom reports, with a Personalizado value other than 0, can be edited. Standard rows
    ''' get a message and stop here.
    ''' </summary>
    Private Sub uxbtnModificarInformePersonalizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarInformePersonalizado.Click
        Try
            Dim dRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdInformes)
            If dRow IsNot Nothing Then
                If CInt(dRow("Personalizado")) = 0 Then
                    MsgBox("Por favor seleccione un registro de informe personalizado.", MsgBoxStyle.Information, "Atención")
                    Return
                End If
                myInformesPersonalizadosModiForm = New InformesPersonalizadosModiForm
                myInformesPersonalizadosModiForm.ImpresionInformes = myImpresionInformes
                myInformesPersonalizadosModiForm.Id = CInt(dRow("IdInforme"))
                myInformesPersonalizadosModiForm.PermitirPaginacion = True
                myInformesPersonalizadosModiForm.PermitirPaginacionValor = CInt(dRow("PermitePaginacion"))
                myInformesPersonalizadosModiForm.ShowDialog()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnEliminarInformePersonalizado"

    ''' <summary>
    ''' Both a missing row and a standard report give the same message. A confirmed delete reloads
    ''' the report list and starts a new update check.
    ''' </summary>
    Private Sub uxbtnEliminarInformePersonalizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarInformePersonalizado.Click
        Try
            Dim dRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdInformes)
            If dRow Is Nothing OrElse CInt(dRow("Personalizado")) = 0 Then
                MsgBox("Por favor seleccione un registro de informe personalizado.", MsgBoxStyle.Information, "Atención")
                Return
            End If
            If MsgBox("¿Desea elmininar el informe seleccionado?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Eliminar") = MsgBoxResult.Yes Then
                myImpresionInformes.EliminarInformePersonalizado(CInt(dRow("IdInforme")))
                MsgBox("Informe eliminado.", MsgBoxStyle.Information, "Información")
                ActualizarInformacion()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnDescargarInformePersonalizado"

    ''' <summary>
    ''' Reads the stored file of the current report and writes its bytes to a path the user picks,
    ''' with the report name suggested.
    ''' </summary>
    Private Sub uxbtnDescargarInformePersonalizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDescargarInformePersonalizado.Click
        Try
            Dim dRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdInformes)
            If dRow IsNot Nothing Then
                Dim dRowInforme As DataRow = Recursos.Comun.Datos.SelectRegistro("up_in_Informes_Select", _
                             "@IdInforme", CInt(dRow("IdInforme")))
                Dim oFileDialog As New OpenFileDialog
                oFileDialog.FileName = Recursos.Comun.Datos.CogeTextoSinNulos(dRowInforme("Nombre"))
                oFileDialog.CheckPathExists = True
                ' With CheckFileExists off, the open dialog accepts a new file name and serves as
                ' a save prompt.
                oFileDialog.CheckFileExists = False
                If oFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Recursos.Comun.Datos.ConvertirBinarioEnArchivo(oFileDialog.FileName, DirectCast(dRowInforme("Informe"), Byte()))
                    MsgBox("Archivo descargado.", MsgBoxStyle.Information, "Información")
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnConfiguracionInformePersonalizado"
    ''' <summary>
    ''' The configuration dialog always opens with Id 1 and is disposed once its modal session ends.
    ''' </summary>
    Private Sub uxbtnConfiguracionInformePersonalizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnConfiguracionInformePersonalizado.Click
        Try
            Dim oForm As New InformesPersonalizadosConfiguracionModiForm
            oForm.Id = 1
            oForm.ShowDialog()
            oForm.Dispose()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnActualizar"

    ''' <summary>
    ''' The update dialog gets the client, origin and company ids from the object. Closing it
    ''' reloads the list and checks for updates again through the WithEvents handler.
    ''' </summary>
    Public Sub uxbtnActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnActualizar.Click
        Try
            myInformesActualizacionForm = New InformesActualizacionForm
            myInformesActualizacionForm.IdClienteAplicacion = myImpresionInformes.IdClienteAplicacion
            myInformesActualizacionForm.IdOrigenImpresion = myImpresionInformes.IdOrigenImpresion
            myInformesActualizacionForm.IdSociedad = myImpresionInformes.IdSociedad
            myInformesActualizacionForm.ShowDialog()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnAdjuntarArchivos"

    ''' <summary>
    ''' Attaching only goes ahead after the user confirms.
    ''' </summary>
    Private Sub uxbtnAdjuntarArchivos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAdjuntarArchivos.Click
        Try
            If MsgBox("¿Esta seguro que quiere adjuntar los archivos a los registros?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Adjuntar archivos.") = MsgBoxResult.Yes Then
                myImpresionInformes.AdjuntarInformesAArchivos()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxbtnSalir"

    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Makes the form fit small primary screens. Below 721 pixels of height it becomes 575 high,
    ''' from 721 to 768 it becomes 623, and in both cases the width is capped at 990. Taller screens
    ''' keep the designed size. For example, a 768-pixel screen gives a height of 623.
    ''' </summary>
    Private Sub ControlarResolucion()
        If Screen.PrimaryScreen.Bounds.Height < 721 Then
            Me.Height = 575
            If Me.Width > 990 Then
                Me.Width = 990
            End If
        ElseIf Screen.PrimaryScreen.Bounds.Height < 769 Then
            Me.Height = 623
            If Me.Width > 990 Then
                Me.Width = 990
            End If
        End If
    End Sub

    Private Sub uxchkAgruparInformes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkAgruparInformes.CheckedChanged
        myImpresionInformes.AgruparInformes = uxchkAgruparInformes.Checked
    End Sub

    ''' <summary>
    ''' With no send template (Valor 0) and grouping by e-mail on, report grouping is forced on and
    ''' locked, and blank grouping becomes available but unchecked. Otherwise blank grouping is
    ''' disabled and cleared, and report grouping is unlocked. Each Checked change fires the
    ''' matching handler, which updates the object.
    ''' </summary>
    Private Sub uxchkAgruparEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkAgruparEmail.CheckedChanged
        myImpresionInformes.AgruparEmail = uxchkAgruparEmail.Checked
        If CInt(uxfndPlantilla.Valor) = 0 AndAlso myImpresionInformes.AgruparEmail Then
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
        myImpresionInformes.AgruparEmailsEnBlanco = uxchkAgruparEnBlanco.Checked
    End Sub

    Private Sub uxchkEnviarSinVisualizar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkEnviarSinVisualizar.CheckedChanged
        myImpresionInformes.EnviarSinVisualizar = uxchkEnviarSinVisualizar.Checked
    End Sub

    ''' <summary>
    ''' Turning test mode on shows the send-configuration group and loads the default configuration.
    ''' Turning it off only hides the group and leaves the last configuration values in the object.
    ''' </summary>
    Private Sub uxchkPrueba_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkPrueba.CheckedChanged
        myImpresionInformes.FuncionalidadPrueba = uxchkPrueba.Checked
        uxgbxConfiguracionEnvios.Visible = uxchkPrueba.Checked
        If uxchkPrueba.Checked Then
            CargarConfiguracionEnviosPredeterminada()
        End If
    End Sub

    Private Sub uxchkInformeBeta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkInformeBeta.CheckedChanged
        myImpresionInformes.UsarInformeBeta = uxchkInformeBeta.Checked
    End Sub

    Private Sub uxchkOmitirDescarga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkOmitirDescarga.CheckedChanged
        myImpresionInformes.OmitirDescarga = uxchkOmitirDescarga.Checked
    End Sub

    ''' <summary>
    ''' For every bound row, takes the text after the last dot of the report name and sets a
    ''' matching icon. For example, "informe.v2.rpx" gives "rpx". A name with no dot gives the whole
    ''' name, which matches no case, and the icon is left unset.
    ''' </summary>
    Private Sub uxgrdInformes_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrdInformes.DataBindingComplete
        Try
            Dim sExtension As String
            For Each oFila As DataGridViewRow In uxgrdInformes.Rows
                sExtension = Mid(CStr(oFila.Cells(uxColumnNombre.Name).Value), InStrRev(CStr(oFila.Cells(uxColumnNombre.Name).Value), ".") + 1, CStr(oFila.Cells(uxColumnNombre.Name).Value).Length)
                Select Case sExtension
                    Case "doc", "docx"
                        oFila.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Word16"), Image)
                    Case "xls", "xlsx"
                        oFila.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Excel16"), Image)
                    Case "pps", "ppsx"
                        oFila.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Powerpoint16"), Image)
                    Case "pdf"
                        oFila.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("PDF16"), Image)
                    Case "rpt"
                        oFila.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Hoja16"), Image)
                    Case "xml"
                        oFila.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Xml16"), Image)
                    Case "rpx"
                        oFila.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("ActiveReport16"), Image)
                    Case Else

                End Select

                ' Rows with a configuration form get the settings icon. The others get a blank 1x1
                ' bitmap, so the image cell still holds an image.
                If Recursos.Comun.Datos.CogeTextoSinNulos(oFila.Cells(uxColumnFormularioConfiguracion.Name).Value) <> String.Empty Then
                    oFila.Cells(uxColumnConfigurarInforme.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Configurar16"), Image)
                Else
                    oFila.Cells(uxColumnConfigurarInforme.Name).Value = New Bitmap(1, 1)
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The action depends on the double-clicked column: it toggles the print type, the default
    ''' flag, the print flag, or opens the configuration window. Any other column does nothing.
    ''' </summary>
    Private Sub uxgrdInformes_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdInformes.CellDoubleClick
        Try
            If uxgrdInformes.Rows.Count > 0 Then
                Dim drRegistro As DataRow = ControlUX.CogeRegistroActual(uxgrdInformes)
                If e.ColumnIndex = uxColumnTipoImpresion.Index Then
                    ' Only reports with PermitePaginacion 1 switch between Individual and
                    ' Paginado. Other reports keep their type.
                    If CInt(drRegistro("PermitePaginacion")) = 1 Then
                        If CStr(drRegistro("TipoImpresion")) = "Individual" Then
                            drRegistro("TipoImpresion") = "Paginado"
                        Else
                            drRegistro("TipoImpresion") = "Individual"
                        End If
                    End If
                ElseIf e.ColumnIndex = uxColumnPredeterminadoTexto.Index Then
                    ' These calls act on every selected row, not only on the double-clicked one,
                    ' and they also write to the database.
                    If CInt(drRegistro("Predeterminado")) = 0 Then
                        PonerPredeterminado(sender, e)
                    Else
                        PonerPredeterminadoNo(sender, e)
                    End If
                ElseIf e.ColumnIndex = uxColumnImprimir.Index Then
                    ' Any value other than "Sí", blank included, becomes "Sí".
                    If CStr(drRegistro("Imprimir")) = "Sí" Then
                        drRegistro("Imprimir") = "No"
                    Else
                        drRegistro("Imprimir") = "Sí"
                    End If
                ElseIf e.ColumnIndex = uxColumnConfigurarInforme.Index Then
                    ' The configuration text has the form "assembly/class;name=value,name=value".
                    ' For example, "Lib.dll/Ns.Form;Id=5,Modo=A" loads Ns.Form from Lib.dll in the
                    ' application folder, then sets Id to the Integer 5 and Modo to the String
                    ' "A". Text without a ';' or a '/' makes an index throw, which is logged.
                    If Recursos.Comun.Datos.CogeTextoSinNulos(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnFormularioConfiguracion.Name).Value) <> String.Empty Then
                        Dim oForm As Object = Nothing
                        Dim oType As Type = Nothing
                        Dim oFormulario As Form = Nothing
                        Dim asConfiguracion() As String = Recursos.Comun.Datos.CogeTextoSinNulos(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnFormularioConfiguracion.Name).Value).Split(";"c)
                        Dim sRutaDll As String = asConfiguracion(0)
                        Dim sParametros As String = asConfiguracion(1)
                        Dim asRutaDll() As String = sRutaDll.Split("/"c)
                        Dim sEnsamblado As String = asRutaDll(0)
                        Dim sClase As String = asRutaDll(1)

                        ' The lines below use oForm and oType after this call, so it must set both
                        ' from the assembly and class named.
                        InstanciarObjetoSinReferencia(oForm, oType, Declaraciones.GLOBAL_Ruta & "\" & sEnsamblado, sClase)

                        'si es un iforme activereport 
                        Dim sNombreArchivo As String = CStr(drRegistro("Nombre")).ToLower
                        ' For a report file ending in ".rpx", the stored file is written to the
                        ' temporary Informes folder and the window gets its path, one parameter
                        ' per data type each set to "0", and whether it may save back.
                        If sNombreArchivo.Length > 4 AndAlso Strings.Right(sNombreArchivo, 4) = ".rpx" Then
                            myDataRowInformeEditado = Recursos.Comun.Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", drRegistro("IdInforme"))

                            If Not My.Computer.FileSystem.FileExists(Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes") Then My.Computer.FileSystem.CreateDirectory(Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes")
                            Dim sRutaServidor As String = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes\" & sNombreArchivo
                            Recursos.Comun.Datos.ConvertirBinarioEnArchivo(sRutaServidor, DirectCast(myDataRowInformeEditado("Informe"), Byte()))


                            Dim oParameters As New Dictionary(Of String, String)

                            Dim dtParametros As DataTable = Recursos.Comun.Datos.Select("up_in_TiposDato_Select_OrigenImpresion", "@IdInforme", drRegistro("IdInforme"), "@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion)
                            For Each drParametro As DataRow In dtParametros.Rows
                                If Not Recursos.Comun.Datos.IsNullOrNothingOrEmpty(drParametro, "NombreParametro") Then
                                    ' A repeated parameter name makes Dictionary.Add throw. The
                                    ' exception is logged and the window is not shown.
                                    oParameters.Add(CStr(drParametro("NombreParametro")), CStr(0))
                                End If
                            Next

                            Dim bPersonalizado As Boolean = CInt(drRegistro("Personalizado")) = 1
                            oType.GetProperty("Ruta").SetValue(oForm, sRutaServidor, Nothing)
                            oType.GetProperty("ParametrosReport").SetValue(oForm, oParameters, Nothing)
                            oType.GetProperty("GuardarEnBD").SetValue(oForm, bPersonalizado, Nothing)

                            ' Only custom reports are tracked, so only their designer windows
                            ' write the edited file back to the database when they close.
                            If bPersonalizado Then
                                oFormulario = CType(oForm, Form)
                                AddHandler oFormulario.FormClosed, AddressOf DiseñadorActiveReport_FormClosed
                                myInformesEditados(oFormulario) = myDataRowInformeEditado
                            End If


                        End If
                        ' Sets each property named in the configuration text. The loop stops at
                        ' the first empty item, so a trailing comma as in "Id=5," ends it without
                        ' error.
                        Dim asParametros() As String = sParametros.Split(","c)
                        For Each sDato As String In asParametros
                            If sDato = String.Empty Then Exit For
                            Dim sCampo As String() = sDato.Split("="c)
                            Dim sNombrePropiedad As String = sCampo(0)
                            Dim sValorPropiedad As String = sCampo(1)

                            Dim iValorPropiedad As Integer
                            ' The value is tried as an Integer first. If the conversion fails or
                            ' the property rejects an Integer, the Catch sets the text instead, so
                            ' "5" still reaches a String property.
                            Try
                                iValorPropiedad = CInt(sCampo(1))
                                oType.GetProperty(sNombrePropiedad).SetValue(oForm, iValorPropiedad, Nothing)
                            Catch
                                sValorPropiedad = sCampo(1)
                                oType.GetProperty(sNombrePropiedad).SetValue(oForm, sValorPropiedad, Nothing)
                            End Try
                        Next
                        ' The window opens modeless inside the main MDI form, so this handler
                        ' returns at once.
                        oFormulario = CType(oForm, Form)
                        oFormulario.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                        oFormulario.Show()
                    End If

                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the designed file back from the temporary folder and stores it for the report in
    ''' myDataRowInformeEditado. That field is first set to the row kept for the closing designer,
    ''' so each designer saves its own report.
    ''' </summary>
    Private Sub DiseñadorActiveReport_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim oFormularioCerrado As Form = CType(sender, Form)
            ' Only windows that were added to the map get this handler, so the lookup finds the
            ' row. Removing the entry releases the closed window.
            myDataRowInformeEditado = myInformesEditados(oFormularioCerrado)
            myInformesEditados.Remove(oFormularioCerrado)
            ' The same temporary path, with the lower-case report name, that the file was written
            ' to when the designer opened.
            Dim sRutaServidor As String = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes\" & myDataRowInformeEditado("Nombre").ToString.ToLower
            Dim byInforme As Byte() = Recursos.Comun.Datos.ConvertirArchivoEnBinario(sRutaServidor)

            ' If reading the file returns Nothing, nothing is stored.
            If byInforme IsNot Nothing AndAlso Not CType(myDataRowInformeEditado("Informe"), Byte()).Equals(byInforme) Then
                Recursos.Comun.Datos.Execute("up_in_Informes_Update_Informe", "@IdInforme", myDataRowInformeEditado("IdInforme"), "@Informe", byInforme)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "uxgrdElementosOrigen"

    ''' <summary>
    ''' Double-clicking any cell toggles the print flag of the current source record. Any value
    ''' other than "Sí" becomes "Sí".
    ''' </summary>
    Private Sub uxgrdElementosOrigen_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdElementosOrigen.CellDoubleClick
        Try
            If uxgrdElementosOrigen.Rows.Count > 0 Then
                Dim drRegistro As DataRow = ControlUX.CogeRegistroActual(uxgrdElementosOrigen)
                If CStr(drRegistro("Imprimir")) = "Sí" Then
                    drRegistro("Imprimir") = "No"
                Else
                    drRegistro("Imprimir") = "Sí"
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "myInformesPersonalizadosModiForm"

    ''' <summary>
    ''' Any close of the custom-report dialog, saved or cancelled, reloads the list and checks for
    ''' updates again.
    ''' </summary>
    Private Sub myInformesPersonalizadosModiForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesPersonalizadosModiForm.FormClosed
        Try
            ActualizarInformacion()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "myInformesActualizacionForm"

    Private Sub myInformesActualizacionForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesActualizacionForm.FormClosed
        Try
            ActualizarInformacion()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Configuración de envíos"

    ''' <summary>
    ''' The finder button opens the send-configuration form, which gets the origin, owner type and
    ''' source grid. Closing that form reapplies the chosen configuration through its WithEvents
    ''' handler.
    ''' </summary>
    Private Sub uxfndPlantilla_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPlantilla.ClickBoton
        myInformesConfiguracionEnviosForm = New InformesConfiguracionEnviosForm
        myInformesConfiguracionEnviosForm.IdOrigenImpresion = myImpresionInformes.IdOrigenImpresion
        myInformesConfiguracionEnviosForm.IdTipoPropietario = myImpresionInformes.IdTipoPropietario
        myInformesConfiguracionEnviosForm.DataGridView = uxgrdElementosOrigen
        uxfndPlantilla.ControlEnlazado = myInformesConfiguracionEnviosForm
    End Sub

    ''' <summary>
    ''' Automatic loading is switched on only around this CargaDatos call, filtered by the current
    ''' print origin.
    ''' </summary>
    Private Sub uxfndPlantilla_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPlantilla.DatosNecesitados
        uxfndPlantilla.ParametrosSelect.Parametros("@IdOrigenImpresion").Value = myImpresionInformes.IdOrigenImpresion
        uxfndPlantilla.AutoCargarDatos = True
        uxfndPlantilla.CargaDatos()
        uxfndPlantilla.AutoCargarDatos = False
    End Sub

    Private Sub uxfndPlantilla_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPlantilla.IdSeleccionadoCambiado
        ActualizarConfiguracionEnvios()
    End Sub

    Private Sub uxchkPlantilla_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkPlantilla.CheckedChanged
        If uxchkPlantilla.Checked Then
            uxfndPlantilla.Enabled = True
        Else
            ' Clearing the template sets Valor to 0, so ActualizarConfiguracionEnvios takes its
            ' no-configuration branch.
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
    ''' Picks the origin's default send configuration, using the first row if there are several.
    ''' Without one, the template check and finder are cleared. Either way the result is applied to
    ''' the checkboxes and the object.
    ''' </summary>
    Private Sub CargarConfiguracionEnviosPredeterminada()
        Try
            Dim dtTemporal As DataTable = Recursos.Comun.Datos.Select("up_in_ConfiguracionEnvios_Select", "@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion, "@Predeterminado", 1)
            If dtTemporal.Rows.Count > 0 Then
                uxchkPlantilla.Checked = True
                uxfndPlantilla.TextoTextBox = Recursos.Comun.Datos.CogeTextoSinNulos(dtTemporal.Rows(0)("Nombre"))
                uxfndPlantilla.Valor = CInt(dtTemporal.Rows(0)("IdConfiguracionEnvios"))
            Else
                uxchkPlantilla.Checked = False
                uxfndPlantilla.TextoTextBox = String.Empty
                uxfndPlantilla.Valor = 0
            End If
            ActualizarConfiguracionEnvios()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' With a template chosen (Valor above 0), the four grouping and sending checkboxes are locked
    ''' and filled from the stored configuration. Without one, they are unlocked and reset. In both
    ''' cases the object ends up with the template id.
    ''' </summary>
    Private Sub ActualizarConfiguracionEnvios()
        If CInt(uxfndPlantilla.Valor) > 0 Then
            uxchkAgruparInformes.Enabled = False
            uxchkAgruparEmail.Enabled = False
            uxchkAgruparEnBlanco.Enabled = False
            uxchkEnviarSinVisualizar.Enabled = False
            Dim drConfiguracionEnvios As DataRow = Recursos.Comun.Datos.SelectRegistro("up_in_ConfiguracionEnvios_Select", "@IdConfiguracionEnvios", uxfndPlantilla.Valor)


            ' A null EnviarConOutlook counts as 0, which keeps the default send path and icon.
            Dim iEnviarConOutlook As Integer = CInt(Recursos.Comun.Datos.IsNull(drConfiguracionEnvios("EnviarConOutlook"), 0))
            If iEnviarConOutlook = 1 Then
                uxbtnEnviarEmail.Image = CType(GLOBAL_ResourceManager.GetObject("AvisosEnviarMail"), Image)
                bEnviarConOutlook = False
            Else
                uxbtnEnviarEmail.Image = CType(GLOBAL_ResourceManager.GetObject("Outlook"), Image)
                bEnviarConOutlook = True
            End If


            ' Checking uxchkAgruparEmail runs its handler, which unchecks blank grouping and
            ' unlocks report grouping because Valor is above 0. So blank grouping is set after it,
            ' and report grouping is locked again two lines later.
            uxchkAgruparInformes.Checked = If(CInt(drConfiguracionEnvios("AgruparInformes")) = 1, True, False)
            uxchkAgruparEmail.Checked = If(CInt(drConfiguracionEnvios("AgruparEmail")) = 1, True, False)
            uxchkAgruparEnBlanco.Checked = If(CInt(drConfiguracionEnvios("AgruparEnBlanco")) = 1, True, False)
            uxchkEnviarSinVisualizar.Checked = If(CInt(drConfiguracionEnvios("EnviarSinVisualizar")) = 1, True, False)
            uxchkAgruparInformes.Enabled = False

            ' The object is also set directly, because a Checked assignment that does not change
            ' the value raises no event. The handlers alone could leave the object out of step.
            myImpresionInformes.AgruparInformes = If(CInt(drConfiguracionEnvios("AgruparInformes")) = 1, True, False)
            myImpresionInformes.AgruparEmail = If(CInt(drConfiguracionEnvios("AgruparEmail")) = 1, True, False)
            myImpresionInformes.AgruparEmailsEnBlanco = If(CInt(drConfiguracionEnvios("AgruparEnBlanco")) = 1, True, False)
            myImpresionInformes.EnviarSinVisualizar = If(CInt(drConfiguracionEnvios("EnviarSinVisualizar")) = 1, True, False)
            myImpresionInformes.IncluirAdjuntosModuloArchivos = If(CInt(drConfiguracionEnvios("IncluirAdjuntos")) = 1, True, False)

            ' Filing the e-mail in the records' files is on only when the configuration names a
            ' file type. A null type gives IdArchivoTipo 0.
            myImpresionInformes.MeterEmailModuloArchivos = Not drConfiguracionEnvios.IsNull("IdArchivoTipoAsignarAlRegistro")
            myImpresionInformes.IdArchivoTipo = If(drConfiguracionEnvios.IsNull("IdArchivoTipoAsignarAlRegistro"), 0, CInt(drConfiguracionEnvios("IdArchivoTipoAsignarAlRegistro")))
        Else
            'Si no hay configuración de envíos.
            uxbtnEnviarEmail.Image = CType(GLOBAL_ResourceManager.GetObject("Outlook"), Image)
            bEnviarConOutlook = True

            uxchkAgruparInformes.Enabled = True
            uxchkAgruparEmail.Enabled = True
            uxchkAgruparEnBlanco.Enabled = True
            uxchkEnviarSinVisualizar.Enabled = True

            ' If uxchkAgruparEmail changes to checked here, its handler sees Valor not above 0, so
            ' it checks and locks report grouping again and unlocks blank grouping.
            uxchkAgruparInformes.Checked = True
            uxchkAgruparEmail.Checked = True
            uxchkAgruparEnBlanco.Checked = False
            uxchkEnviarSinVisualizar.Checked = False

            myImpresionInformes.IncluirAdjuntosModuloArchivos = False
            myImpresionInformes.MeterEmailModuloArchivos = False
            myImpresionInformes.IdArchivoTipo = 0

        End If
        ' Written in both branches, so a cleared template gives the object 0.
        myImpresionInformes.IdConfiguracionEnvios = CInt(uxfndPlantilla.Valor)
    End Sub

#End Region

    ''' <summary>
    ''' Runs after dialogs close and after a delete. It rebuilds the object's lists, rebinds the
    ''' report grid, and starts another update check. Each call starts a separate thread.
    ''' </summary>
    Private Sub ActualizarInformacion()
        myImpresionInformes.Inicializar()
        CargarInformes()
        Dim oVT As New System.Threading.Thread(AddressOf ComprobarActualizaciones)
        oVT.Start()
    End Sub

#Region "ComprobarActualizaciones"

    ''' <summary>
    ''' Runs on a worker thread, so the object's update check is called off the UI thread. Only the
    ''' UI step that follows is marshalled back.
    ''' </summary>
    Private Sub ComprobarActualizaciones()
        If NoComprobarActualizaciones Then
            Exit Sub
        End If

        'Comprobar si hay actualizaciones pendientes de descargar.
        MostrarBotonActualizaciones(myImpresionInformes.ComprobarActualizaciones)
    End Sub

    Private Sub MostrarBotonActualizaciones(ByVal bActualizar As Boolean)
        ' A screen already closed has no thread to run the call (under Mono Invoke then calls back here without end).
        If IsDisposed OrElse Not IsHandleCreated Then Exit Sub
        If uxbtnActualizar.InvokeRequired Then
            Dim oCodigoLlamada As New MostrarBotonActualizacionesCallBack(AddressOf MostrarBotonActualizaciones)
            ' Invoke blocks the worker until the UI thread has run this call again with the same
            ' value. If the form has been closed meanwhile, there is nothing to highlight.
            Try
                uxbtnActualizar.Invoke(oCodigoLlamada, New Object() {bActualizar})
            Catch ex As ObjectDisposedException
            Catch ex As InvalidOperationException
            End Try
        Else
            ' This runs on the UI thread. Only a True result makes the button flash; False just
            ' records that nothing is pending.
            ResaltarBotonActualizacion = bActualizar
            If bActualizar Then
                Recursos.Comun.ControlUX.LlamaAtencion(CType(uxbtnActualizar, Control), 200, 40, Color.OrangeRed, 3)
            End If
        End If
    End Sub


#End Region

#Region "Seleccionar sí/no"

    ''' <summary>
    ''' Marks the selected report rows for printing. With nothing selected, a message is shown and
    ''' no row changes.
    ''' </summary>
    Private Sub MarcarSiInformes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim oLista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If oLista Is Nothing OrElse oLista.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If
            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Imprimir", "Sí")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every row of the report table, whatever the grid's selection.
    ''' </summary>
    Private Sub MarcarTodosSiInformes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Datos.ActualizaValorRegistro(myImpresionInformes.DataTableInformes, "Imprimir", "Sí")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarNoInformes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim oLista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If oLista Is Nothing OrElse oLista.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If
            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Imprimir", "No")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarTodosNoInformes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Datos.ActualizaValorRegistro(myImpresionInformes.DataTableInformes, "Imprimir", "No")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarSiElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim oLista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdElementosOrigen)
            If oLista Is Nothing OrElse oLista.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If
            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdElementosOrigen, "Imprimir", "Sí")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every source record in the table, whatever the grid's selection.
    ''' </summary>
    Private Sub MarcarTodosSiElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Datos.ActualizaValorRegistro(myImpresionInformes.DataTableElementosOrigen, "Imprimir", "Sí")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarNoElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim oLista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdElementosOrigen)
            If oLista Is Nothing OrElse oLista.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If
            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdElementosOrigen, "Imprimir", "No")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarTodosNoElementosOrigen(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Datos.ActualizaValorRegistro(myImpresionInformes.DataTableElementosOrigen, "Imprimir", "No")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only a Nothing list stops here with a message. An empty list passes and changes nothing.
    ''' </summary>
    Private Sub MarcarIndividual(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim oLista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If oLista Is Nothing Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If
            For Each oFilaDataTable As DataRow In oLista
                ' Reports that do not allow paging keep their current print type.
                If CInt(oFilaDataTable("PermitePaginacion")) = 1 Then
                    oFilaDataTable("TipoImpresion") = "Individual"
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MarcarPaginado(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim oLista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If oLista Is Nothing Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If
            For Each oFilaDataTable As DataRow In oLista
                If CInt(oFilaDataTable("PermitePaginacion")) = 1 Then
                    oFilaDataTable("TipoImpresion") = "Paginado"
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the default flag in the database once for each selected report, then updates the
    ''' grid. Sorting by the text column in descending order puts "Sí" rows before "No" rows, but
    ''' only when the list is not combined with the user's own reports.
    ''' </summary>
    Public Sub PonerPredeterminado(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dt As DataTable = ControlUX.CogeDataTableRegistrosSeleccionados(uxgrdInformes)
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            For Each dr As DataRow In dt.Rows
                Dim oParameters As New Datos.GestorParametros
                oParameters.Add("@Predeterminado", 1)
                oParameters.Add("@IdInforme", dr("IdInforme"))
                Recursos.Comun.Datos.Execute("up_in_Informes_Update_Predeterminado", oParameters)
            Next

            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "PredeterminadoTexto", "Sí")
            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Predeterminado", "1")
            If Not myImpresionInformes.CombinarConInformesPropios Then uxgrdInformes.Sort(uxColumnPredeterminadoTexto, System.ComponentModel.ListSortDirection.Descending)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The reverse of PonerPredeterminado: it clears the flag in the database and in the grid for
    ''' each selected report, and re-sorts under the same condition.
    ''' </summary>
    Public Sub PonerPredeterminadoNo(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dt As DataTable = ControlUX.CogeDataTableRegistrosSeleccionados(uxgrdInformes)
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            For Each dr As DataRow In dt.Rows
                Dim oParameters As New Datos.GestorParametros
                oParameters.Add("@Predeterminado", 0)
                oParameters.Add("@IdInforme", dr("IdInforme"))
                Recursos.Comun.Datos.Execute("up_in_Informes_Update_Predeterminado", oParameters)
            Next

            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "PredeterminadoTexto", "No")
            ControlUX.ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Predeterminado", "0")
            If Not myImpresionInformes.CombinarConInformesPropios Then uxgrdInformes.Sort(uxColumnPredeterminadoTexto, System.ComponentModel.ListSortDirection.Descending)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Impresora"
    ''' <summary>
    ''' Prints through the object's Imprimir, the same as the print button.
    ''' </summary>
    Public Sub ImprimirConImpresora(ByVal Impresora As String)
        myImpresionInformes.Imprimir()
    End Sub
#End Region

#End Region

End Class
