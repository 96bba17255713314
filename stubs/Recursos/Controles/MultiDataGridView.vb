''' <summary>Grid that edits a list of records in place: it loads them from ProcSelect with
''' ParametrosSelect and saves each added, changed or deleted row through ProcInsert, ProcUpdate
''' and ProcDelete with ParametrosGuardar and the row id (CampoId, sent as ParametroId). Its context
''' menu lets the user add a row (AñadirRegistro) and remove the selected ones (EliminarRegistros).</summary>
Public Class MultiDataGridView
    Inherits DataGridView

    ''' <summary>Raised before the selected rows are removed; a handler may refuse them by setting
    ''' PermitirEliminarRegistrosSeleccionadosActualmente to False (each removal allows it again first).</summary>
    Public Event AntesDeEliminar As EventHandler

    Private myCargado As Boolean

    Public Sub New()
        ContextMenuStrip = New ContextMenuStrip
        ContextMenuStrip.Items.Add(New ToolStripMenuItem("Añadir registro", Nothing, Sub() AñadeRegistroUsuario()) With {.Name = "AñadirRegistro"})
        ContextMenuStrip.Items.Add(New ToolStripMenuItem("Eliminar registros seleccionados", Nothing, Sub() EliminarRegistros(False)) With {.Name = "EliminarRegistros"})
        AddHandler ContextMenuStrip.Opening, Sub(s, e) e.Cancel = [ReadOnly] OrElse TryCast(DataSource, DataTable) Is Nothing
    End Sub

    Public Sub New(ByVal contenedor As System.ComponentModel.IContainer)
        Me.New()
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

    ''' <summary>The context menu's add: one empty row, last in CampoOrdenacion's order, its boxes unticked,
    ''' with the user in its first cell that can be edited.</summary>
    Private Sub AñadeRegistroUsuario()
        Dim tabla As DataTable = TryCast(DataSource, DataTable)
        If tabla Is Nothing Then Return
        EndEdit()
        Dim fila As DataRow = tabla.NewRow()
        If Not String.IsNullOrEmpty(CampoOrdenacion) AndAlso tabla.Columns.Contains(CampoOrdenacion) Then
            fila(CampoOrdenacion) = tabla.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso IsNumeric(r(CampoOrdenacion))).Select(Function(r) CInt(r(CampoOrdenacion))).DefaultIfEmpty(0).Max() + 1
        End If
        ' A box shown unticked holds its column's FalseValue.
        For Each casilla As DataGridViewCheckBoxColumn In Columns.OfType(Of DataGridViewCheckBoxColumn)().Where(Function(c) c.FalseValue IsNot Nothing AndAlso tabla.Columns.Contains(c.DataPropertyName))
            fila(casilla.DataPropertyName) = casilla.FalseValue
        Next
        AñadirRegistro(fila)
        Dim nueva As DataGridViewRow = Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) TryCast(r.DataBoundItem, DataRowView) IsNot Nothing AndAlso CType(r.DataBoundItem, DataRowView).Row Is fila)
        If nueva IsNot Nothing Then CurrentCell = nueva.Cells.Cast(Of DataGridViewCell)().Where(Function(c) c.Visible AndAlso Not c.ReadOnly).OrderBy(Function(c) c.OwningColumn.DisplayIndex).FirstOrDefault()
        Focus()
    End Sub

    ''' <summary>Its combo box columns show their items' text and save their values, and its check box
    ''' columns save their TrueValue and FalseValue.</summary>
    Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
        Dim lista As DataGridViewComboBoxColumn = TryCast(e.Column, DataGridViewComboBoxColumn)
        If lista IsNot Nothing AndAlso Not TypeOf lista.CellTemplate Is CeldaComboBox Then
            lista.CellTemplate = New CeldaComboBox With {.DataSource = lista.DataSource, .DisplayMember = lista.DisplayMember, .ValueMember = lista.ValueMember}
        End If
        Dim casilla As DataGridViewCheckBoxColumn = TryCast(e.Column, DataGridViewCheckBoxColumn)
        If casilla IsNot Nothing AndAlso Not TypeOf casilla.CellTemplate Is CeldaCheckBox Then
            casilla.CellTemplate = New CeldaCheckBox With {.TrueValue = casilla.TrueValue, .FalseValue = casilla.FalseValue, .IndeterminateValue = casilla.IndeterminateValue, .ThreeState = casilla.ThreeState}
        End If
        MyBase.OnColumnAdded(e)
    End Sub

    ''' <summary>A grid whose edits begin only from code begins one itself in the cell the user enters.</summary>
    Protected Overrides Sub OnCellEnter(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellEnter(e)
        If EditMode = DataGridViewEditMode.EditProgrammatically AndAlso IsHandleCreated Then
            BeginInvoke(New MethodInvoker(Sub() If Not IsDisposed AndAlso CurrentCell IsNot Nothing AndAlso Not IsCurrentCellInEditMode AndAlso Not CurrentCell.ReadOnly Then BeginEdit(True)))
        End If
    End Sub

    ''' <summary>Marks the selected rows (or the current one) deleted; GuardaDatos deletes them. The cell
    ''' still being typed in is ended first, so that its text stays in its own row.</summary>
    Public Sub EliminarRegistros(ByVal conTransaccion As Boolean)
        PermitirEliminarRegistrosSeleccionadosActualmente = True
        RaiseEvent AntesDeEliminar(Me, EventArgs.Empty)
        If Not PermitirEliminarRegistrosSeleccionadosActualmente Then Return
        If Not EndEdit() Then CancelEdit()
        Dim filas As List(Of DataGridViewRow) = SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) c.OwningRow).Union(SelectedRows.Cast(Of DataGridViewRow)()).Distinct().ToList()
        If filas.Count = 0 AndAlso CurrentRow IsNot Nothing Then filas.Add(CurrentRow)
        If filas.Count = 0 AndAlso Rows.Count > 0 Then filas.Add(Rows(0))
        For Each fila As DataGridViewRow In filas
            Dim registro As DataRowView = TryCast(fila.DataBoundItem, DataRowView)
            If registro IsNot Nothing Then registro.Row.Delete() Else If Not fila.IsNewRow Then Rows.Remove(fila)
        Next
    End Sub

    ''' <summary>Ends, in every grid of the screen, the edit of the cell a user is still typing in:
    ''' a tool bar button takes no focus from the grid, and its save then sees what was typed.</summary>
    Public Shared Sub TerminaEdiciones(ByVal contenedor As Control)
        For Each c As Control In contenedor.Controls
            If TypeOf c Is DataGridView Then CType(c, DataGridView).EndEdit() Else TerminaEdiciones(c)
        Next
    End Sub

    ''' <summary>Saves the rows added, changed or deleted since they were loaded.</summary>
    Public Sub GuardaDatos()
        EndEdit()
        Dim tabla As DataTable = TryCast(DataSource, DataTable)
        If tabla Is Nothing Then Return
        If Not String.IsNullOrEmpty(CampoOrdenacion) AndAlso tabla.Columns.Contains(CampoOrdenacion) Then
            Dim orden As Integer = 0
            ' The rows as shown, taken before a new order moves them.
            For Each registro As DataRow In Rows.Cast(Of DataGridViewRow)().Select(Function(f) TryCast(f.DataBoundItem, DataRowView)).Where(Function(v) v IsNot Nothing).Select(Function(v) v.Row).ToList()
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

    ''' <summary>Combo box cell that shows the text (DisplayMember) of the item of its column's list whose
    ''' value (ValueMember) it holds, and takes the value of the item chosen, where the runtime's own cell
    ''' passes text and value through unchanged.</summary>
    Public Class CeldaComboBox
        Inherits DataGridViewComboBoxCell

        ''' <summary>The text of the item of the column's list whose value is the one given (or, deTexto, the
        ''' value of the item whose text it is); Nothing when no item has it.</summary>
        Private Function Busca(ByVal valor As Object, ByVal deTexto As Boolean) As Object
            Dim columna As DataGridViewComboBoxColumn = TryCast(OwningColumn, DataGridViewComboBoxColumn)
            If columna Is Nothing OrElse columna.DataSource Is Nothing OrElse String.IsNullOrEmpty(columna.ValueMember) OrElse String.IsNullOrEmpty(columna.DisplayMember) OrElse Comun.Datos.IsNullOrNothing(valor) Then Return Nothing
            Dim buscado As String = If(deTexto, columna.DisplayMember, columna.ValueMember), dado As String = If(deTexto, columna.ValueMember, columna.DisplayMember)
            For Each elemento As Object In ListBindingHelper.GetList(columna.DataSource)
                Dim propiedades As System.ComponentModel.PropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(elemento)
                If propiedades(buscado) IsNot Nothing AndAlso Convert.ToString(propiedades(buscado).GetValue(elemento)) = Convert.ToString(valor) Then Return propiedades(dado).GetValue(elemento)
            Next
            Return Nothing
        End Function

        Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
            Dim texto As Object = Busca(value, False)
            Return If(texto IsNot Nothing, Convert.ToString(texto), MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context))
        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
            Return If(Busca(formattedValue, True), MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
        End Function

        ''' <summary>Lists the column's items, also in rows made before the column was given them.</summary>
        Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
            Dim columna As DataGridViewComboBoxColumn = TryCast(OwningColumn, DataGridViewComboBoxColumn)
            If DataSource Is Nothing AndAlso columna IsNot Nothing Then
                DataSource = columna.DataSource
                ValueMember = columna.ValueMember
                DisplayMember = columna.DisplayMember
            End If
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        End Sub
    End Class

    ''' <summary>Check box cell that is ticked or not as its value is its column's TrueValue or FalseValue,
    ''' and takes them as the user ticks it or not, where the runtime's own cell paints, toggles and takes
    ''' only True or False.</summary>
    Public Class CeldaCheckBox
        Inherits DataGridViewCheckBoxCell

        Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
            Dim valor As Object = MyBase.GetValue(rowIndex)
            Dim columna As DataGridViewCheckBoxColumn = TryCast(OwningColumn, DataGridViewCheckBoxColumn)
            If columna Is Nothing OrElse ThreeState OrElse Comun.Datos.IsNullOrNothing(valor) Then Return valor
            If columna.TrueValue IsNot Nothing AndAlso Convert.ToString(valor) = Convert.ToString(columna.TrueValue) Then Return True
            If columna.FalseValue IsNot Nothing AndAlso Convert.ToString(valor) = Convert.ToString(columna.FalseValue) Then Return False
            Return valor
        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
            Dim columna As DataGridViewCheckBoxColumn = TryCast(OwningColumn, DataGridViewCheckBoxColumn)
            Dim valor As Object = If(columna Is Nothing OrElse Not TypeOf formattedValue Is Boolean, Nothing, If(CBool(formattedValue), columna.TrueValue, columna.FalseValue))
            Return If(valor, MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter))
        End Function
    End Class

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
