''' <summary>Grid that edits a list of records in place: it loads them from ProcSelect with
''' ParametrosSelect and saves each added, changed or deleted row through ProcInsert, ProcUpdate
''' and ProcDelete with ParametrosGuardar and the row id (CampoId, sent as ParametroId).</summary>
Public Class MultiDataGridView
    Inherits DataGridView

    ''' <summary>Raised before the selected rows are removed; a handler may refuse by setting
    ''' PermitirEliminarRegistrosSeleccionadosActualmente to False.</summary>
    Public Event AntesDeEliminar As EventHandler

    Private myCargado As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal contenedor As System.ComponentModel.IContainer)
        If contenedor IsNot Nothing Then contenedor.Add(Me)
    End Sub

    Public Property ProcSelect As String
    Public Property ProcInsert As String
    Public Property ProcUpdate As String
    Public Property ProcDelete As String
    Public Property CampoId As String
    Public Property ParametroId As String
    Public Property CampoOrdenacion As String
    Public ReadOnly Property ParametrosSelect As New ColeccionParametros
    Public ReadOnly Property ParametrosGuardar As New ColeccionParametrosGuardar
    Public Property PermitirEliminarRegistrosSeleccionadosActualmente As Boolean = True
    Public Property CargarDatosAlIniciar As Boolean = True
    Public Property MultiplicadorAltura As Integer
    Public Property RedimensionarConRuedaRaton As Boolean

    ''' <summary>Loads the records once the screen has set its parameters (after its Load).</summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        If CargarDatosAlIniciar AndAlso Not DesignMode AndAlso Not myCargado Then
            BeginInvoke(New MethodInvoker(Sub() If Not myCargado AndAlso Not IsDisposed Then CargaDatos()))
        End If
    End Sub

    ''' <summary>Shows the rows given, or else those of ProcSelect.</summary>
    Public Sub CargaDatos(Optional ByVal datos As DataTable = Nothing)
        myCargado = True
        If datos Is Nothing Then
            If String.IsNullOrEmpty(ProcSelect) Then Return
            datos = Comun.Datos.Select(ProcSelect, ParametrosSelect.Parametros.Clonar())
        End If
        If Not String.IsNullOrEmpty(CampoOrdenacion) AndAlso datos.Columns.Contains(CampoOrdenacion) Then datos.DefaultView.Sort = CampoOrdenacion
        ' Columns made by designers as plain DataGridViewColumn show their values as text.
        For Each columna As DataGridViewColumn In Columns
            If columna.CellTemplate Is Nothing Then columna.CellTemplate = New DataGridViewTextBoxCell
        Next
        DataSource = datos
    End Sub

    Public Sub AñadirRegistro(ByVal fila As DataRow)
        CType(DataSource, DataTable).Rows.Add(fila)
    End Sub

    ''' <summary>Marks the selected rows (or the current one) deleted; GuardaDatos deletes them.</summary>
    Public Sub EliminarRegistros(ByVal conTransaccion As Boolean)
        RaiseEvent AntesDeEliminar(Me, EventArgs.Empty)
        If Not PermitirEliminarRegistrosSeleccionadosActualmente Then Return
        Dim filas As List(Of DataGridViewRow) = SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) c.OwningRow).Union(SelectedRows.Cast(Of DataGridViewRow)()).Distinct().ToList()
        If filas.Count = 0 AndAlso CurrentRow IsNot Nothing Then filas.Add(CurrentRow)
        If filas.Count = 0 AndAlso Rows.Count > 0 Then filas.Add(Rows(0))
        For Each fila As DataGridViewRow In filas
            Dim registro As DataRowView = TryCast(fila.DataBoundItem, DataRowView)
            If registro IsNot Nothing Then registro.Row.Delete() Else If Not fila.IsNewRow Then Rows.Remove(fila)
        Next
    End Sub

    ''' <summary>Saves the rows added, changed or deleted since they were loaded.</summary>
    Public Sub GuardaDatos()
        EndEdit()
        Dim tabla As DataTable = TryCast(DataSource, DataTable)
        If tabla Is Nothing Then Return
        If Not String.IsNullOrEmpty(CampoOrdenacion) AndAlso tabla.Columns.Contains(CampoOrdenacion) Then
            Dim orden As Integer = 0
            For Each fila As DataGridViewRow In Rows
                Dim registro As DataRowView = TryCast(fila.DataBoundItem, DataRowView)
                If registro Is Nothing Then Continue For
                orden += 1
                If Not registro(CampoOrdenacion).Equals(orden) Then registro(CampoOrdenacion) = orden
            Next
        End If
        For Each fila As DataRow In tabla.Rows.Cast(Of DataRow)().ToList()
            Select Case fila.RowState
                Case DataRowState.Added
                    If String.IsNullOrEmpty(ProcInsert) Then Continue For
                    Dim parametros As Comun.Datos.GestorParametros = ParametrosGuardar.CogeParametros(fila)
                    If String.IsNullOrEmpty(ParametroId) Then
                        Comun.Datos.Execute(ProcInsert, parametros)
                    Else
                        parametros.Add(ParametroId, 0, ParameterDirection.Output)
                        Dim id As Object = Comun.Datos.Execute(ProcInsert, parametros)
                        If tabla.Columns.Contains(CampoId) AndAlso id IsNot Nothing Then fila(CampoId) = id
                    End If
                Case DataRowState.Modified
                    If String.IsNullOrEmpty(ProcUpdate) Then Continue For
                    Dim parametros As Comun.Datos.GestorParametros = ParametrosGuardar.CogeParametros(fila)
                    If Not String.IsNullOrEmpty(ParametroId) Then parametros.Add(ParametroId, fila(CampoId))
                    Comun.Datos.Execute(ProcUpdate, parametros)
                Case DataRowState.Deleted
                    If String.IsNullOrEmpty(ProcDelete) OrElse String.IsNullOrEmpty(ParametroId) Then Continue For
                    Comun.Datos.Execute(ProcDelete, ParametroId, fila(CampoId, DataRowVersion.Original))
            End Select
        Next
        tabla.AcceptChanges()
    End Sub

    ''' <summary>Image cell that shows nothing, rather than the missing-image mark, where the row has
    ''' no value.</summary>
    Public Class CustomDataGridViewImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue As Object
            Get
                Return Nothing
            End Get
        End Property
    End Class
End Class
