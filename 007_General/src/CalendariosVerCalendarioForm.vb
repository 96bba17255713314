' Shows the calendars matching the filter properties in a grid and marks their days for one year
' in a calendar control. PostInicializacion sets the year spinner to the current year, loads once,
' then wires events: a year change in the spinner or the calendar reloads everything, and ticking
' grid rows redraws the marked days. The shared list myIdsCalendariosVisibles holds the ticked
' calendar ids, and RellenarCalendario reads it to fetch and mark days. Selecting dates in the
' calendar highlights the grid rows whose calendars contain them. The filter properties are read
' again on every load.
Imports System.Windows.Forms
Imports Recursos.Comun
Public Class CalendariosVerCalendarioForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Ids of ticked calendars; CellClick and CargarDatosCalendarios keep it in step with the
    ''' visibility column of myDataTable, with no duplicates.
    ''' </summary>
    Private myIdsCalendariosVisibles As New List(Of Integer)
    Private _IdCalendarioTipoPredefinido As Integer
    ''' <summary>
    ''' Filter sent when above zero; it takes precedence, so IdCalendarioTipoUsuario is then
    ''' ignored.
    ''' </summary>
    Property IdCalendarioTipoPredefinido() As Integer
        Get
            Return _IdCalendarioTipoPredefinido
        End Get
        Set(ByVal value As Integer)
            _IdCalendarioTipoPredefinido = value
        End Set
    End Property
    Private _IdCalendarioTipoUsuario As Integer
    ''' <summary>
    ''' Sent as a filter only when IdCalendarioTipoPredefinido is zero or less.
    ''' </summary>
    Property IdCalendarioTipoUsuario() As Integer
        Get
            Return _IdCalendarioTipoUsuario
        End Get
        Set(ByVal value As Integer)
            _IdCalendarioTipoUsuario = value
        End Set
    End Property
    Private _CadenaIdsCalendarios As String
    Property CadenaIdsCalendarios() As String
        Get
            Return _CadenaIdsCalendarios
        End Get
        Set(ByVal value As String)
            _CadenaIdsCalendarios = value
        End Set
    End Property
    Private _CadenaIdsPropietarios As String
    Property CadenaIdsPropietarios() As String
        Get
            Return _CadenaIdsPropietarios
        End Get
        Set(ByVal value As String)
            _CadenaIdsPropietarios = value
        End Set
    End Property
    Private _IdTipoPropietario As Integer
    ''' <summary>
    ''' Sent as a filter only when above zero.
    ''' </summary>
    Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    Public Overrides Sub PostInicializacion()
        Try
            ' Limiting the spinner to the years Date can hold (1 to 9999) keeps New Date(year, 1,
            ' 1) in RellenarCalendario in range.
            uxnudAño.Minimum = Date.MinValue.Year
            uxnudAño.Maximum = Date.MaxValue.Year
            PonerValor(Today.Year, uxnudAño)
            ' The handlers are attached after this, so the value set above does not also reach
            ' CargarDatosCalendarios through ValueChanged, and the data loads once.
            CargarDatosCalendarios()
            ' Every year change reloads the list and ticks all calendars again, discarding the
            ' user's choices.
            AddHandler uxnudAño.ValueChanged, AddressOf CargarDatosCalendarios
            AddHandler uxCalendario.SelectionChanged, AddressOf uxCalendario_SelectionChanged
            ' Pushing the calendar's year into the spinner raises ValueChanged, which reloads the
            ' data for that year.
            AddHandler uxCalendario.YearChanged, AddressOf uxCalendario_AñoCambiado
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' The colour column has no bound value; its background comes from the hidden value column,
    ''' white when that is null, e.g. a stored -65536 paints red.
    ''' </summary>
    Private Sub uxgrd_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles uxgrd.CellValueNeeded
        ' Visualizamos el color del calendario en el grid.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = uxColumnColor.Index Then
            With uxgrd.Rows(e.RowIndex)
                .Cells(e.ColumnIndex).Style.BackColor = Color.FromArgb(IsNullOrNothing(.Cells(uxColumnValorColor.Index).Value, Color.White.ToArgb()))
                ' Setting the selection colour too keeps the colour visible when the row is
                ' selected.
                .Cells(e.ColumnIndex).Style.SelectionBackColor = Color.FromArgb(IsNullOrNothing(.Cells(uxColumnValorColor.Index).Value, Color.White.ToArgb()))
            End With
        End If
    End Sub
    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        ' Si clicamos sobre el checkbox del grid o en la cabecera (para desmarcar o marcar todos) cambiamos el valor del checkbox
        If e.ColumnIndex = uxColumnVisualizar.Index Then
            ' A row click flips that calendar; a header click has RowIndex -1 and acts on all
            ' rows.
            If e.RowIndex >= 0 Then
                Dim drv As DataRowView = uxgrd.Rows(e.RowIndex).DataBoundItem
                ' Relies on CargarDatosCalendarios having set the flag on every row.
                Dim bVisualizar As Boolean = Not CBool(drv.Item(uxColumnVisualizar.DataPropertyName))
                Dim iIdCalendario As Integer = drv.Item(uxColumnIdCalendario.DataPropertyName)
                drv.Item(uxColumnVisualizar.DataPropertyName) = bVisualizar
                If bVisualizar Then
                    If Not myIdsCalendariosVisibles.Contains(iIdCalendario) Then myIdsCalendariosVisibles.Add(iIdCalendario)
                Else
                    If myIdsCalendariosVisibles.Contains(iIdCalendario) Then myIdsCalendariosVisibles.Remove(iIdCalendario)
                End If
            Else
                ' If any calendar is ticked the header unticks all; only when none are ticked does
                ' it tick all. With 2 of 5 ticked, one click leaves 0.
                If myIdsCalendariosVisibles.Count > 0 Then
                    myIdsCalendariosVisibles.Clear()
                    For Each dr As DataRow In myDataTable.Rows
                        dr(uxColumnVisualizar.DataPropertyName) = False
                    Next
                Else
                    myIdsCalendariosVisibles.Clear()
                    For Each dr As DataRow In myDataTable.Rows
                        dr(uxColumnVisualizar.DataPropertyName) = True
                        myIdsCalendariosVisibles.Add(dr(uxColumnIdCalendario.DataPropertyName))
                    Next
                End If
            End If
            ' Redraws the marks from the updated list after any change to it.
            RellenarCalendario()
        End If
    End Sub

    Private Sub uxCalendario_AñoCambiado(ByVal sender As Object, ByVal año As Integer)
        uxnudAño.Valor = año
    End Sub
    ''' <summary>
    ''' Sends the selected dates as one comma-separated string in the current culture's short
    ''' format, then selects each grid row whose calendar id appears in the returned days.
    ''' </summary>
    Private Sub uxCalendario_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim sFechas As String = ""
            For Each f As Date In uxCalendario.FechasSeleccionadas
                sFechas = sFechas & f.ToShortDateString & ","
            Next
            ' Drops the trailing comma; with no selected dates an empty string is sent.
            If sFechas.Length > 0 Then sFechas = Strings.Left(sFechas, sFechas.Length - 1)
            Dim dtFechas As DataTable = Datos.Select("up_CalendariosDias_Select", "@Fechas", sFechas)
            If Not dtFechas Is Nothing Then
                ' Clearing first leaves only rows matched by this selection highlighted.
                uxgrd.ClearSelection()
                For Each drFecha As DataRow In dtFechas.Rows
                    For Each dgvr As DataGridViewRow In uxgrd.Rows
                        ' Compares every result row with every grid row, so cost grows with both
                        ' counts.
                        If CInt(dgvr.Cells(uxColumnIdCalendario.Name).Value) = CInt(drFecha(uxColumnIdCalendario.DataPropertyName)) Then
                            dgvr.Selected = True
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Clears all marks, loads the days of the visible calendars, builds one Evento per day, moves
    ''' the view to the chosen year and draws.
    ''' </summary>
    Private Sub RellenarCalendario()
        Try
            Dim evento As Calendario.Evento
            uxCalendario.DesmarcarTodo()
            Dim dtFechas As DataTable = Datos.Select("up_CalendariosDias_Select", "@IdsCalendario", Datos.CogeCadenaValores(myIdsCalendariosVisibles, ","c))
            For Each drDia As DataRow In dtFechas.Rows
                evento = New Calendario.Evento
                ' A null column leaves the Evento's own default for that field.
                If Not IsNullOrNothing(drDia("Fecha")) Then evento.Fecha = drDia("Fecha")
                If Not IsNullOrNothing(drDia("ValorColorCalendario")) Then evento.Color = Color.FromArgb(drDia("ValorColorCalendario"))
                If Not IsNullOrNothing(drDia("DescripcionCalendario")) Then evento.Descripcion = drDia("DescripcionCalendario")
                If Not IsNullOrNothing(drDia("ObservacionesCalendario")) Then evento.Observacion = drDia("ObservacionesCalendario")
                If Not IsNullOrNothing(drDia("DiaSemana")) Then evento.DiaSemana = drDia("DiaSemana")
                If Not IsNullOrNothing(drDia("HoraInicio")) Then evento.HoraInicio = drDia("HoraInicio")
                If Not IsNullOrNothing(drDia("HoraFin")) Then evento.HoraFin = drDia("HoraFin")
                uxCalendario.MarcarFecha(evento)
            Next
            ' The date is built from its parts, so it is January 1 of the chosen year in any
            ' culture.
            uxCalendario.FechaActual = New Date(CInt(uxnudAño.Valor), 1, 1)
            uxCalendario.MostrarFechas()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the query parameters from the properties and the year, loads the calendars, ticks
    ''' them all, binds the grid and marks their days.
    ''' </summary>
    Private Sub CargarDatosCalendarios()
        Dim gp As New Datos.GestorParametros
        Try
            ' ElseIf sends at most one of the two type filters.
            If IdCalendarioTipoPredefinido > 0 Then
                gp.Add("@IdCalendarioTipoPredefinido", IdCalendarioTipoPredefinido)
            ElseIf IdCalendarioTipoUsuario > 0 Then
                gp.Add("@IdCalendarioTipoUsuario", IdCalendarioTipoUsuario)
            End If
            If Not String.IsNullOrEmpty(CadenaIdsCalendarios) Then gp.Add("@IdsCalendario", CadenaIdsCalendarios)
            If Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then gp.Add("@IdsPropietario", CadenaIdsPropietarios)
            If uxnudAño.ValorNullableOfInteger IsNot Nothing Then
                ' Equal bounds limit the query to the single chosen year.
                gp.Add("@AñoDesde", uxnudAño.Valor)
                gp.Add("@AñoHasta", uxnudAño.Valor)
            End If
            If IdTipoPropietario > 0 Then gp.Add("@IdTipoPropietario", IdTipoPropietario)
            myDataTable = Datos.Select("up_Calendarios_Select", gp)
            ' This Boolean column is added after the query and stays empty until the loop below
            ' sets it.
            myDataTable.Columns.Add("Ver", Type.GetType("System.Boolean"))
            ' Only the first row's TipoHorario is checked; once it switches to schedule format,
            ' the spinner stays hidden and the format is not reset on later loads.
            If myDataTable.Rows.Count > 0 AndAlso CInt(myDataTable.Rows(0).Item("TipoHorario")) > 0 Then
                uxnudAño.Visible = False
                uxCalendario.Formato = Calendario.eFormato.Horario
            End If
            ' Each load ticks all calendars and rebuilds the list from scratch.
            myIdsCalendariosVisibles.Clear()
            For Each datarow As DataRow In myDataTable.Rows
                datarow.Item(uxColumnVisualizar.DataPropertyName) = True
                myIdsCalendariosVisibles.Add(datarow.Item(uxColumnIdCalendario.DataPropertyName))
            Next
            CargaGrid(myDataTable, uxgrd, True, MetodoFormato.Ajustarcabeceras)
            RellenarCalendario()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
