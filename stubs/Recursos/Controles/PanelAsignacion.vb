''' <summary>Two lists side by side: the records available (ProcSelectDisponibles) and those
''' assigned (ProcSelectAsignados); the buttons move records between them and
''' GuardaDatosAsignados saves the assignments added (ProcInsertAsignados, with ParametrosGuardar)
''' and removed (ProcDeleteAsignados, by ParametroIdAsignados).</summary>
Partial Public Class PanelAsignacion
    Inherits UserControl

    Public Event PreCargaAsignados As EventHandler
    Public Event PreCargaDisponibles As EventHandler

    Private ReadOnly myGridDisponibles As New MultiDataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .CargarDatosAlIniciar = False, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .Name = "uxgrdDisponibles"}
    Private ReadOnly myGridAsignados As New MultiDataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .CargarDatosAlIniciar = False, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .Name = "uxgrdAsignados"}
    Private ReadOnly myLabelDisponibles As New Label With {.Text = "Disponibles", .AutoSize = True}
    Private ReadOnly myLabelAsignados As New Label With {.Text = "Asignados", .AutoSize = True}
    Private ReadOnly myBotonAsignar As New Button With {.Text = ">", .Width = 32, .Name = "uxbtnAsignar"}
    Private ReadOnly myBotonAsignarTodos As New Button With {.Text = ">>", .Width = 32, .Name = "uxbtnAsignarTodos"}
    Private ReadOnly myBotonDesasignar As New Button With {.Text = "<", .Width = 32, .Name = "uxbtnDesasignar"}
    Private ReadOnly myBotonDesasignarTodos As New Button With {.Text = "<<", .Width = 32, .Name = "uxbtnDesasignarTodos"}
    Private myBotones As VisibilidadBotones

    Public Sub New()
        Dim tabla As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 2}
        tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 40))
        tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        Dim botones As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        botones.Controls.AddRange({myBotonAsignar, myBotonAsignarTodos, myBotonDesasignar, myBotonDesasignarTodos})
        tabla.Controls.Add(myLabelDisponibles, 0, 0)
        tabla.Controls.Add(myLabelAsignados, 2, 0)
        tabla.Controls.Add(myGridDisponibles, 0, 1)
        tabla.Controls.Add(botones, 1, 1)
        tabla.Controls.Add(myGridAsignados, 2, 1)
        Controls.Add(tabla)
        AddHandler myBotonAsignar.Click, Sub() Asigna(Seleccionadas(myGridDisponibles))
        AddHandler myBotonAsignarTodos.Click, Sub() Asigna(Todas(myGridDisponibles))
        AddHandler myBotonDesasignar.Click, Sub() Desasigna(Seleccionadas(myGridAsignados))
        AddHandler myBotonDesasignarTodos.Click, Sub() Desasigna(Todas(myGridAsignados))
        AddHandler myGridDisponibles.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Asigna(Seleccionadas(myGridDisponibles))
        AddHandler myGridAsignados.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Desasigna(Seleccionadas(myGridAsignados))
        BotonesAsignacion = VisibilidadBotones.Ambos
    End Sub

    Private Shared Function Seleccionadas(ByVal grid As DataGridView) As List(Of DataRow)
        Dim filas As IEnumerable(Of DataGridViewRow) = grid.SelectedRows.Cast(Of DataGridViewRow)()
        If Not filas.Any() AndAlso grid.CurrentRow IsNot Nothing Then filas = {grid.CurrentRow}
        Return filas.Select(Function(f) TryCast(f.DataBoundItem, DataRowView)).Where(Function(r) r IsNot Nothing).Select(Function(r) r.Row).ToList()
    End Function

    Private Shared Function Todas(ByVal grid As DataGridView) As List(Of DataRow)
        Dim tabla As DataTable = TryCast(grid.DataSource, DataTable)
        If tabla Is Nothing Then Return New List(Of DataRow)
        Return tabla.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
    End Function

    ''' <summary>Moves the rows to the assigned list, copying the columns both lists have.</summary>
    Private Sub Asigna(ByVal filas As List(Of DataRow))
        If filas.Count = 0 Then Return
        If DataTableAsignados Is Nothing Then
            myGridAsignados.CargaDatos(New DataTable)
        End If
        Dim asignados As DataTable = DataTableAsignados
        For Each fila As DataRow In filas
            For Each columna As DataColumn In fila.Table.Columns
                If Not asignados.Columns.Contains(columna.ColumnName) Then asignados.Columns.Add(columna.ColumnName, columna.DataType)
            Next
            Dim nueva As DataRow = asignados.NewRow()
            For Each columna As DataColumn In fila.Table.Columns
                nueva(columna.ColumnName) = fila(columna)
            Next
            asignados.Rows.Add(nueva)
            fila.Delete()
        Next
        AceptaDisponibles()
    End Sub

    ''' <summary>Removes the rows from the assigned list; an available list shown gets them back.</summary>
    Private Sub Desasigna(ByVal filas As List(Of DataRow))
        Dim disponibles As DataTable = DataTableDisponibles
        For Each fila As DataRow In filas
            If disponibles IsNot Nothing Then
                Dim nueva As DataRow = disponibles.NewRow()
                For Each columna As DataColumn In disponibles.Columns
                    If fila.Table.Columns.Contains(columna.ColumnName) Then nueva(columna) = fila(columna.ColumnName)
                Next
                disponibles.Rows.Add(nueva)
            End If
            fila.Delete()
        Next
        AceptaDisponibles()
    End Sub

    ' The available list is never saved: its changes are only what is shown.
    Private Sub AceptaDisponibles()
        If DataTableDisponibles IsNot Nothing Then DataTableDisponibles.AcceptChanges()
    End Sub

    Public Sub CargaDatosAsignados()
        RaiseEvent PreCargaAsignados(Me, EventArgs.Empty)
        myGridAsignados.CargaDatos()
    End Sub

    ''' <summary>Loads the records available, leaving out those already assigned
    ''' (ColumnaIntegridadReferencial).</summary>
    Public Sub CargaDatosDisponibles()
        RaiseEvent PreCargaDisponibles(Me, EventArgs.Empty)
        myGridDisponibles.CargaDatos()
        Dim disponibles As DataTable = DataTableDisponibles
        Dim asignados As DataTable = DataTableAsignados
        If disponibles Is Nothing OrElse asignados Is Nothing OrElse String.IsNullOrEmpty(ColumnaIntegridadReferencial) Then Return
        If Not disponibles.Columns.Contains(ColumnaIntegridadReferencial) OrElse Not asignados.Columns.Contains(ColumnaIntegridadReferencial) Then Return
        Dim ids As New HashSet(Of String)(Todas(myGridAsignados).Select(Function(r) Convert.ToString(r(ColumnaIntegridadReferencial))))
        For Each fila As DataRow In disponibles.Rows.Cast(Of DataRow)().ToList()
            If ids.Contains(Convert.ToString(fila(ColumnaIntegridadReferencial))) Then fila.Delete()
        Next
        disponibles.AcceptChanges()
    End Sub

    Public Sub GuardaDatosAsignados()
        myGridAsignados.GuardaDatos()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If DesignMode Then Return
        If CargarDatosAlIniciarAsignados Then CargaDatosAsignados()
        If CargarDatosAlIniciarDisponibles Then CargaDatosDisponibles()
    End Sub

    Public ReadOnly Property GridDisponibles As MultiDataGridView
        Get
            Return myGridDisponibles
        End Get
    End Property

    Public ReadOnly Property GridAsignados As MultiDataGridView
        Get
            Return myGridAsignados
        End Get
    End Property

    Public ReadOnly Property ColumnasGridDisponibles As DataGridViewColumnCollection
        Get
            Return myGridDisponibles.Columns
        End Get
    End Property

    Public ReadOnly Property ColumnasGridAsignados As DataGridViewColumnCollection
        Get
            Return myGridAsignados.Columns
        End Get
    End Property

    Public Property DataTableDisponibles As DataTable
        Get
            Return TryCast(myGridDisponibles.DataSource, DataTable)
        End Get
        Set(ByVal value As DataTable)
            myGridDisponibles.DataSource = value
        End Set
    End Property

    Public Property DataTableAsignados As DataTable
        Get
            Return TryCast(myGridAsignados.DataSource, DataTable)
        End Get
        Set(ByVal value As DataTable)
            myGridAsignados.DataSource = value
        End Set
    End Property

    Public ReadOnly Property ParametrosSelectDisponibles As ColeccionParametros
        Get
            Return myGridDisponibles.ParametrosSelect
        End Get
    End Property

    Public ReadOnly Property ParametrosSelectAsignados As ColeccionParametros
        Get
            Return myGridAsignados.ParametrosSelect
        End Get
    End Property

    Public ReadOnly Property ParametrosGuardar As ColeccionParametrosGuardar
        Get
            Return myGridAsignados.ParametrosGuardar
        End Get
    End Property

    Public Property ProcSelectDisponibles As String
        Get
            Return myGridDisponibles.ProcSelect
        End Get
        Set(ByVal value As String)
            myGridDisponibles.ProcSelect = value
        End Set
    End Property

    Public Property ProcSelectAsignados As String
        Get
            Return myGridAsignados.ProcSelect
        End Get
        Set(ByVal value As String)
            myGridAsignados.ProcSelect = value
        End Set
    End Property

    Public Property ProcInsertAsignados As String
        Get
            Return myGridAsignados.ProcInsert
        End Get
        Set(ByVal value As String)
            myGridAsignados.ProcInsert = value
        End Set
    End Property

    Public Property ProcDeleteAsignados As String
        Get
            Return myGridAsignados.ProcDelete
        End Get
        Set(ByVal value As String)
            myGridAsignados.ProcDelete = value
        End Set
    End Property

    Public Property CampoIdAsignados As String
        Get
            Return myGridAsignados.CampoId
        End Get
        Set(ByVal value As String)
            myGridAsignados.CampoId = value
        End Set
    End Property

    Public Property ParametroIdAsignados As String
        Get
            Return myGridAsignados.ParametroId
        End Get
        Set(ByVal value As String)
            myGridAsignados.ParametroId = value
        End Set
    End Property

    Public Property ColorFondoDisponibles As Color
        Get
            Return myGridDisponibles.BackgroundColor
        End Get
        Set(ByVal value As Color)
            myGridDisponibles.BackgroundColor = value
        End Set
    End Property

    Public Property ColorFondoAsignados As Color
        Get
            Return myGridAsignados.BackgroundColor
        End Get
        Set(ByVal value As Color)
            myGridAsignados.BackgroundColor = value
        End Set
    End Property

    Public Property GridDisponiblesAutoSizeColumnsMode As DataGridViewAutoSizeColumnsMode
        Get
            Return myGridDisponibles.AutoSizeColumnsMode
        End Get
        Set(ByVal value As DataGridViewAutoSizeColumnsMode)
            myGridDisponibles.AutoSizeColumnsMode = value
        End Set
    End Property

    Public Property GridAsignadosAutoSizeColumnsMode As DataGridViewAutoSizeColumnsMode
        Get
            Return myGridAsignados.AutoSizeColumnsMode
        End Get
        Set(ByVal value As DataGridViewAutoSizeColumnsMode)
            myGridAsignados.AutoSizeColumnsMode = value
        End Set
    End Property

    Public Property LabelDisponibles As String
        Get
            Return myLabelDisponibles.Text
        End Get
        Set(ByVal value As String)
            myLabelDisponibles.Text = value
        End Set
    End Property

    Public Property LabelAsignados As String
        Get
            Return myLabelAsignados.Text
        End Get
        Set(ByVal value As String)
            myLabelAsignados.Text = value
        End Set
    End Property

    Public Property BotonesAsignacion As VisibilidadBotones
        Get
            Return myBotones
        End Get
        Set(ByVal value As VisibilidadBotones)
            myBotones = value
            myBotonAsignarTodos.Visible = value = VisibilidadBotones.Todos
            myBotonDesasignarTodos.Visible = value = VisibilidadBotones.Todos
            myBotonDesasignar.Visible = value <> VisibilidadBotones.MostrarAsignar
        End Set
    End Property

    Public Property ColumnaIntegridadReferencial As String
    Public Property Button As Button
    Public Property CargarDatosAlIniciarAsignados As Boolean
    Public Property CargarDatosAlIniciarDisponibles As Boolean
    Public Property GridDisponiblesColumnSortMode As DataGridViewColumnSortMode
    Public Property GridAsignadosColumnSortMode As DataGridViewColumnSortMode
    Public Property GridDisponiblesMinimunWidth As Integer
    Public Property GridAsignadosMinimunWidth As Integer
End Class
