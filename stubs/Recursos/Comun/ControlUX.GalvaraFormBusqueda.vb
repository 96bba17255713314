Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Base of the older list screens, which search by themselves: the grid, the filter text of
        ''' the status bar, the filters' controls, the records open in edit screens, refreshing a record
        ''' once it is saved, and picking a record for another screen's finder (ModoSeleccion).</summary>
        Public Class GalvaraFormBusqueda
            Inherits GalvaraForm
            Implements IRegistroSeleccionable

            Public Event AsignacionCompletada As IRegistroSeleccionable.AsignacionCompletadaEventHandler Implements IRegistroSeleccionable.AsignacionCompletada

            ''' <summary>Loads a filter's combo box or list the first time its check box is checked.</summary>
            Public Delegate Function CargaComboDelegate(ByRef comboBox As ComboBox) As DataTable
            Public Delegate Function CargaComboOpcionDelegate(ByRef comboBox As ComboBox, ByVal opcion As Boolean) As DataTable
            Public Delegate Function CargaListaDelegate(ByRef listBox As ListBox) As DataTable

            Public myDataTable As DataTable
            ''' <summary>Ids of the records open in edit screens, which may not be deleted.</summary>
            Public ColeccionIds As New List(Of Object)
            Private myIdRegistroSeleccionado As Object
            Private myNombreRegistroSeleccionado As String
            Private myRegistrosSeleccionados As DataTable
            Private WithEvents myGrid As DataGridView
            ''' <summary>Runs ProcSelect on a background thread and fills the grid (the older screens' search).</summary>
            Public WithEvents myThreadConsulta As Threads.ThreadConsulta

            Public Property NombreId As String
            Public Property NombreIdRegistro As String
            Public Property ProcSelect As String
            Public Property ProcInsert As String
            Public Property ProcUpdate As String
            Public Property ProcDelete As String
            Public Property GroupBoxFiltros As GroupBox
            Public Property ToolStripContainer As ToolStripContainer
            Private myGridModoSeleccion As DataGridView

            ''' <summary>The grid records are picked from; also the main grid of a screen that names no other.</summary>
            Public Property GridModoSeleccion As DataGridView
                Get
                    Return myGridModoSeleccion
                End Get
                Set(ByVal value As DataGridView)
                    myGridModoSeleccion = value
                    If myGrid Is Nothing Then myGrid = value
                End Set
            End Property
            Public Property NombreMostrarModoSeleccion As String
            Public Property NombreValorModoSeleccion As String
            Public Property ModoSeleccion As Boolean Implements IRegistroSeleccionable.ModoSeleccion
            Public Property InformacionArchivos As New InformacionModulo
            Public Property InformacionAvisos As New InformacionModulo
            Public Property InformacionInformes As New InformacionModulo
            Public Property InformacionNotificaciones As New InformacionModulo
            Public Property InformacionPunteos As New InformacionModulo
            Public Property InformacionPunteosAvanzados As New InformacionModulo
            Public Property InformacionCriterios As New InformacionModulo
            Public Property InformacionDetalles As New InformacionModulo
            Public Property InformacionObservaciones As New InformacionModulo
            Public Property InformacionCamposEspecificos As New InformacionModulo

            Public Property GridPrincipal As DataGridView
                Get
                    Return myGrid
                End Get
                Set(ByVal value As DataGridView)
                    myGrid = value
                End Set
            End Property

            Public ReadOnly Property myDataGridView As DataGridView
                Get
                    Return myGrid
                End Get
            End Property

            ' The older names of the modules' settings.
            Public ReadOnly Property myInformacionArchivos As InformacionModulo
                Get
                    Return InformacionArchivos
                End Get
            End Property

            Public ReadOnly Property myInformacionAvisos As InformacionModulo
                Get
                    Return InformacionAvisos
                End Get
            End Property

            Public ReadOnly Property myInformacionInformes As InformacionModulo
                Get
                    Return InformacionInformes
                End Get
            End Property

            Public ReadOnly Property myInformacionDetalles As InformacionModulo
                Get
                    Return InformacionDetalles
                End Get
            End Property

            Public ReadOnly Property myInformacionPunteos As InformacionModulo
                Get
                    Return InformacionPunteos
                End Get
            End Property

            Public ReadOnly Property myInformacionPunteosAvanzados As InformacionModulo
                Get
                    Return InformacionPunteosAvanzados
                End Get
            End Property

            Public ReadOnly Property myInformacionCriterios As InformacionModulo
                Get
                    Return InformacionCriterios
                End Get
            End Property

            ''' <summary>The screen's menu bar; one is added when the screen has none. It is not merged into the main
            ''' window's menu: its modules (markers, calendars) find and rebuild their menus in it.</summary>
            Public ReadOnly Property MenuStrip As MenuStrip
                Get
                    Dim menu As MenuStrip = Descendientes(Me).OfType(Of MenuStrip)().FirstOrDefault()
                    If menu Is Nothing Then
                        ' Not stretched: Mono lays a stretched menu out again without end beside the tool bars of some screens' top panel (work centres).
                        menu = New MenuStrip With {.Name = "uxMenuStrip", .Stretch = False, .AllowMerge = False}
                        If ToolStripContainer IsNot Nothing Then ToolStripContainer.TopToolStripPanel.Controls.Add(menu) Else Controls.Add(menu)
                    End If
                    Return menu
                End Get
            End Property

            Public ReadOnly Property IdRegistroSeleccionado As Integer Implements IRegistroSeleccionable.IdRegistroSeleccionado
                Get
                    Dim id As Integer
                    Return If(Integer.TryParse(Convert.ToString(myIdRegistroSeleccionado), id), id, 0)
                End Get
            End Property

            Public ReadOnly Property IdRegistroSeleccionadoObject As Object Implements IRegistroSeleccionable.IdRegistroSeleccionadoObject
                Get
                    Return myIdRegistroSeleccionado
                End Get
            End Property

            Public ReadOnly Property NombreRegistroSeleccionado As String Implements IRegistroSeleccionable.NombreRegistroSeleccionado
                Get
                    Return myNombreRegistroSeleccionado
                End Get
            End Property

            ''' <summary>The rows picked in ModoSeleccion.</summary>
            Public ReadOnly Property RegistrosSeleccionadosDataTable As DataTable
                Get
                    Return myRegistrosSeleccionados
                End Get
            End Property

            Private Sub MostrarSeleccionable() Implements IRegistroSeleccionable.Show
                Show()
            End Sub

            Private Function MostrarSeleccionableModal() As DialogResult Implements IRegistroSeleccionable.ShowDialog
                Return ShowDialog()
            End Function

            Private Property MdiParentSeleccionable As Form Implements IRegistroSeleccionable.MdiParent
                Get
                    Return MdiParent
                End Get
                Set(ByVal value As Form)
                    MdiParent = value
                End Set
            End Property

            Protected Overrides Sub OnLoad(ByVal e As EventArgs)
                If myThreadConsulta Is Nothing Then myThreadConsulta = New Threads.ThreadConsulta(Me, ProcSelect, myDataTable) With {.DataGridView = GridPrincipal, .FormatearColumnas = True}
                MyBase.OnLoad(e)
            End Sub

            ''' <summary>Every control of a container, at any depth.</summary>
            Protected Iterator Function Descendientes(ByVal contenedor As Control) As IEnumerable(Of Control)
                For Each c As Control In contenedor.Controls
                    Yield c
                    For Each hijo As Control In Descendientes(c)
                        Yield hijo
                    Next
                Next
            End Function

#Region " Texto del filtro "
            Public Sub InicializaCadenaFiltro(ByRef cadena As String)
                cadena = String.Empty
            End Sub

            Public Sub FinalizaCadenaFiltro(ByRef cadena As String)
                If String.IsNullOrEmpty(cadena) Then cadena = "Sin filtro"
            End Sub

            Public Sub CreaCadenaFiltro(ByRef cadena As String, ByVal texto As String)
                If String.IsNullOrEmpty(texto) Then Return
                cadena = If(String.IsNullOrEmpty(cadena), texto.Trim(), cadena & ", " & texto.Trim())
            End Sub

            ''' <summary>Adds "check box text: value" for a filter.</summary>
            Public Sub CreaCadenaFiltro(ByRef cadena As String, ByVal casilla As CheckBox, ByVal control As Control, Optional ByVal comparacion As CadenaArgs = 0)
                CreaCadenaFiltro(cadena, casilla.Text & ": " & TextoDe(control))
            End Sub

            ''' <summary>Adds "check box text: from - to" for a range filter.</summary>
            Public Sub CreaCadenaFiltro(ByRef cadena As String, ByVal casilla As CheckBox, ByVal desde As Control, ByVal hasta As Control)
                CreaCadenaFiltro(cadena, casilla.Text & ": " & TextoDe(desde) & " - " & TextoDe(hasta))
            End Sub

            Private Shared Function TextoDe(ByVal control As Control) As String
                If TypeOf control Is ListBox Then
                    Return String.Join(", ", CType(control, ListBox).SelectedItems.Cast(Of Object)().Select(Function(o) CType(control, ListBox).GetItemText(o)))
                ElseIf TypeOf control Is DateTimePicker Then
                    Return CType(control, DateTimePicker).Value.ToShortDateString()
                End If
                Return control.Text
            End Function
#End Region

#Region " Filtros "
            ''' <summary>The filter's controls are usable only while its check box is checked.</summary>
            Public Sub CargaFiltro(ByVal casilla As CheckBox, ByVal control As Control)
                control.Enabled = casilla.Checked
            End Sub

            Public Sub CargaFiltro(ByVal casilla As CheckBox, ByVal desde As Control, ByVal hasta As Control, ByVal etiqueta As Control)
                desde.Enabled = casilla.Checked
                hasta.Enabled = casilla.Checked
                If etiqueta IsNot Nothing Then etiqueta.Enabled = casilla.Checked
            End Sub

            Public Sub CargaFiltro(ByVal casilla As CheckBox, ByVal comboBox As ComboBox, ByVal carga As CargaComboDelegate)
                CargaFiltro(casilla, comboBox)
                If casilla.Checked AndAlso comboBox.DataSource Is Nothing AndAlso comboBox.Items.Count = 0 Then carga(comboBox)
            End Sub

            Public Sub CargaFiltro(ByVal casilla As CheckBox, ByVal comboBox As ComboBox, ByVal carga As CargaComboOpcionDelegate, ByVal opcion As Boolean)
                CargaFiltro(casilla, comboBox)
                If casilla.Checked AndAlso comboBox.DataSource Is Nothing AndAlso comboBox.Items.Count = 0 Then carga(comboBox, opcion)
            End Sub

            Public Sub CargaFiltro(ByVal casilla As CheckBox, ByVal listBox As ListBox, ByVal carga As CargaListaDelegate)
                CargaFiltro(casilla, listBox)
                If casilla.Checked AndAlso listBox.DataSource Is Nothing AndAlso listBox.Items.Count = 0 Then carga(listBox)
            End Sub

            ''' <summary>Shows or hides the filters; the content below takes the room they leave.</summary>
            Public Sub AlternarFiltros(ByVal filtros As Control, ByVal contenido As Control, Optional ByVal otro As Control = Nothing)
                filtros.Visible = Not filtros.Visible
                For Each c As Control In {contenido, otro}
                    If c Is Nothing OrElse c.Dock <> DockStyle.None Then Continue For
                    Dim desplazamiento As Integer = If(filtros.Visible, 1, -1) * (filtros.Height + filtros.Margin.Vertical)
                    c.Top += desplazamiento
                    If (c.Anchor And AnchorStyles.Bottom) <> 0 Then c.Height = Math.Max(0, c.Height - desplazamiento)
                Next
            End Sub
#End Region

#Region " Registros abiertos y guardados "
            ''' <summary>True (and the user is told) when the row's record is open in an edit screen.</summary>
            Public Function AvisoEnUso(ByVal mensaje As String, ByVal fila As DataRow) As Boolean
                If fila Is Nothing OrElse String.IsNullOrEmpty(NombreIdRegistro) OrElse Not fila.Table.Columns.Contains(NombreIdRegistro) Then Return False
                Dim id As String = Convert.ToString(fila(NombreIdRegistro))
                If Not ColeccionIds.Any(Function(i) Convert.ToString(i) = id) Then Return False
                If Not GLOBAL_SinMensajes Then MessageBox.Show(mensaje, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End Function

            ''' <summary>Reads the record id again through ProcSelect into the grid's table.</summary>
            Public Overridable Sub ActualizaGrid(ByRef id As Integer)
                Try
                    If String.IsNullOrEmpty(ProcSelect) Then Return
                    Dim nuevo As DataTable = Datos.Select(ProcSelect, NombreId, id)
                    If myDataTable Is Nothing OrElse myDataTable.Rows.Count = 0 Then
                        myDataTable = nuevo
                        If GridPrincipal IsNot Nothing Then CargaGrid(myDataTable, GridPrincipal)
                    ElseIf nuevo.Rows.Count > 0 Then
                        Dim clave As String = CStr(id)
                        Dim fila As DataRow = myDataTable.AsEnumerable().FirstOrDefault(Function(r) Convert.ToString(r(NombreIdRegistro)) = clave)
                        If fila Is Nothing Then fila = myDataTable.Rows.Add()
                        For Each columna As DataColumn In nuevo.Columns
                            If myDataTable.Columns.Contains(columna.ColumnName) Then fila(columna.ColumnName) = nuevo.Rows(0)(columna)
                        Next
                        myDataTable.AcceptChanges()
                    End If
                    ActualizaContador()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>An edit screen opened from this list has saved (its FinGuardado): its record is read again.</summary>
            Public Sub ActualizaGrid(ByVal sender As Object, ByVal e As EventArgs)
                ActualizaGrid(CType(sender, GalvaraFormModi).Id)
            End Sub

            Public Overridable Sub ActualizaContador()
                If myGrid Is Nothing Then Return
                Dim etiqueta As ToolStripStatusLabel = Descendientes(Me).OfType(Of StatusStrip)().SelectMany(Function(b) b.Items.OfType(Of ToolStripStatusLabel)()).FirstOrDefault(Function(l) l.Name.EndsWith("Registros"))
                If etiqueta IsNot Nothing Then etiqueta.Text = String.Format("Mostrando {0} registro(s)", myGrid.Rows.Count)
            End Sub

            ''' <summary>A search run by the screen's thread has ended: the grid shows its rows.</summary>
            Public Overridable Sub ThreadConsulta_FinBusqueda(ByVal sender As Object, ByVal e As EventArgs)
                myDataTable = myThreadConsulta.DataTable
                ActualizaContador()
            End Sub

            Private Sub myThreadConsulta_FinBusqueda(ByVal sender As Object, ByVal e As EventArgs) Handles myThreadConsulta.FinBusqueda
                ThreadConsulta_FinBusqueda(sender, e)
            End Sub

            Public Overridable Sub ModiForm_FinGuardado_Nuevo(ByVal sender As Object, ByVal e As EventArgs)
                Dim id As Integer = CType(sender, GalvaraFormModi).Id
                ActualizaGrid(id)
            End Sub

            Public Overridable Sub ModiForm_FinGuardado_Modi(ByVal sender As Object, ByVal e As EventArgs)
                Dim id As Integer = CType(sender, GalvaraFormModi).Id
                ActualizaGrid(id)
            End Sub

            ''' <summary>The closed edit screen's record may be deleted again.</summary>
            Public Overridable Sub ModiForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
                Dim modi As GalvaraFormModi = TryCast(sender, GalvaraFormModi)
                If modi IsNot Nothing Then ColeccionIds.RemoveAll(Function(i) Convert.ToString(i) = CStr(modi.Id))
            End Sub
#End Region

#Region " Modo selección "
            ''' <summary>A double click picks the record in ModoSeleccion, else opens it.</summary>
            Private Sub myGrid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles myGrid.CellDoubleClick
                If e.RowIndex < 0 Then Return
                If ModoSeleccion Then
                    SeleccionaRegistroActual()
                Else
                    AbreConDobleClick(sender, e)
                End If
            End Sub

            Protected Overridable Sub AbreConDobleClick(ByVal sender As Object, ByVal e As EventArgs)
            End Sub

            ''' <summary>Hands the current record (and the selected rows) to the finder that opened this screen.</summary>
            Public Sub SeleccionaRegistroActual()
                Dim grid As DataGridView = If(GridModoSeleccion, GridPrincipal)
                Dim fila As DataRow = CogeRegistroActual(grid)
                If fila Is Nothing Then Return
                Dim columnaValor As String = If(String.IsNullOrEmpty(NombreValorModoSeleccion), NombreIdRegistro, NombreValorModoSeleccion)
                Dim columnaNombre As String = If(String.IsNullOrEmpty(NombreMostrarModoSeleccion), "Nombre", NombreMostrarModoSeleccion)
                myIdRegistroSeleccionado = If(fila.Table.Columns.Contains(columnaValor), fila(columnaValor), Nothing)
                myNombreRegistroSeleccionado = If(fila.Table.Columns.Contains(columnaNombre), Convert.ToString(fila(columnaNombre)), String.Empty)
                myRegistrosSeleccionados = fila.Table.Clone()
                Dim filas As IEnumerable(Of DataRow) = grid.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) TryCast(r.DataBoundItem, DataRowView)).Where(Function(v) v IsNot Nothing).Select(Function(v) v.Row)
                For Each seleccionada As DataRow In If(filas.Any(), filas, {fila})
                    myRegistrosSeleccionados.ImportRow(seleccionada)
                Next
                RaiseEvent AsignacionCompletada(Me, EventArgs.Empty)
                If Modal Then DialogResult = DialogResult.OK Else Close()
            End Sub
#End Region
        End Class
    End Module
End Namespace
