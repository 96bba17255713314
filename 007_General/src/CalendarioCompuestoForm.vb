Imports Recursos
Imports Recursos.Comun

''' <summary>A month of events gathered from several sources (Eventos): each one's procedure gives the
''' events between the month's first and last days; a double click opens the event's edit screen.</summary>
Public Class CalendarioCompuestoForm
    Inherits Form

    ''' <summary>One source of events: its procedures, columns and parameters, and the edit screen of its events.</summary>
    Public Class Evento
        ''' <summary>
        ''' Carga calls ProcSelect, passes the month's bounds under ParametroFechaDesde and
        ''' ParametroFechaHasta, and reads each result row by the column names CampoFecha,
        ''' CampoTexto and CampoId. Formulario and Ensamblado name the screen opened on a double
        ''' click.
        ''' </summary>
        Public ReadOnly ProcSelect, ProcDelete, CampoId, ParametroId, CampoFecha, ParametroFechaDesde, CampoFechaHasta, ParametroFechaHasta, CampoTexto, Formulario, Ensamblado, Nombre As String
        ''' <summary>
        ''' Carga paints every grid row from this source in this fore colour.
        ''' </summary>
        Public ReadOnly Color As Color
        Public ReadOnly Parametros As Datos.GestorParametros

        Public Sub New(ByVal procSelect As String, ByVal procDelete As String, ByVal campoId As String, ByVal parametroId As String, ByVal campoFecha As String, ByVal parametroFechaDesde As String, ByVal campoFechaHasta As String, ByVal parametroFechaHasta As String, ByVal campoTexto As String, ByVal formulario As String, ByVal ensamblado As String, ByVal nombre As String, ByVal color As Color, ByVal parametros As Datos.GestorParametros)
            Me.ProcSelect = procSelect : Me.ProcDelete = procDelete : Me.CampoId = campoId : Me.ParametroId = parametroId
            Me.CampoFecha = campoFecha : Me.ParametroFechaDesde = parametroFechaDesde : Me.CampoFechaHasta = campoFechaHasta : Me.ParametroFechaHasta = parametroFechaHasta
            Me.CampoTexto = campoTexto : Me.Formulario = formulario : Me.Ensamblado = ensamblado : Me.Nombre = nombre : Me.Color = color : Me.Parametros = parametros
        End Sub
    End Class

    ''' <summary>
    ''' Carga reads this list on load and again after a month change, so sources added later show up
    ''' only on the next Carga.
    ''' </summary>
    Public ReadOnly Property Eventos As New List(Of Evento)

    ''' <summary>
    ''' With one day selectable, SelectionStart is the chosen day, and Carga takes its month.
    ''' </summary>
    Friend WithEvents uxCalendario As New MonthCalendar With {.Name = "uxCalendario", .Dock = DockStyle.Left, .MaxSelectionCount = 1}
    Friend WithEvents uxgrd As New DataGridView With {.Name = "uxgrd", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    ''' <summary>
    ''' Merges the rows of every source into one table, which is then sorted and bound to uxgrd.
    ''' </summary>
    Private ReadOnly myTabla As New DataTable

    Public Sub New()
        Size = New Size(800, 450)
        myTabla.Columns.Add("Fecha", GetType(Date))
        myTabla.Columns.Add("Tipo", GetType(String))
        myTabla.Columns.Add("Texto", GetType(String))
        ' Id and Evento are typed Object so any key and the Evento reference fit. Carga hides
        ' both, and the double click reads them back.
        myTabla.Columns.Add("Id", GetType(Object))
        myTabla.Columns.Add("Evento", GetType(Object))
        ' uxgrd goes first in the collection, so it is docked last and fills the space the
        ' left-docked calendar leaves.
        Controls.AddRange(New Control() {uxgrd, uxCalendario})
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Carga()
    End Sub

    ''' <summary>Reads the events of the month shown.</summary>
    Public Sub Carga()
        Try
            ' The range runs from the 1st to the day before the next month's 1st: a day picked in
            ' a 30-day month gives the 1st to the 30th.
            Dim desde As New Date(uxCalendario.SelectionStart.Year, uxCalendario.SelectionStart.Month, 1)
            ' Clearing first keeps a reload from duplicating rows.
            myTabla.Rows.Clear()
            For Each ev As Evento In Eventos
                Dim parametros As Datos.GestorParametros = If(ev.Parametros Is Nothing, New Datos.GestorParametros, ev.Parametros.Clonar())
                parametros.Add(ev.ParametroFechaDesde, desde)
                parametros.Add(ev.ParametroFechaHasta, desde.AddMonths(1).AddDays(-1))
                For Each fila As DataRow In Datos.Select(ev.ProcSelect, parametros).Rows
                    ' Rows lacking the date column or holding a null date are skipped; a missing
                    ' text column gives empty text.
                    If fila.Table.Columns.Contains(ev.CampoFecha) AndAlso Not IsDBNull(fila(ev.CampoFecha)) Then
                        myTabla.Rows.Add(fila(ev.CampoFecha), ev.Nombre, If(fila.Table.Columns.Contains(ev.CampoTexto), fila(ev.CampoTexto).ToString, ""), fila(ev.CampoId), ev)
                    End If
                Next
            Next
            ' Bolds every date that has a row, with the time part dropped.
            uxCalendario.BoldedDates = myTabla.AsEnumerable().Select(Function(r) CDate(r("Fecha")).Date).ToArray()
            myTabla.DefaultView.Sort = "Fecha"
            uxgrd.DataSource = myTabla.DefaultView
            uxgrd.Columns("Id").Visible = False
            uxgrd.Columns("Evento").Visible = False
            ' Colours are set after binding, because the grid rows exist only then.
            For Each fila As DataGridViewRow In uxgrd.Rows
                fila.DefaultCellStyle.ForeColor = CType(fila.Cells("Evento").Value, Evento).Color
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[Carga]")
        End Try
    End Sub

    Private Sub uxCalendario_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles uxCalendario.DateChanged
        ' Reloads only when nothing is loaded or no loaded row falls in the new month. Clicking
        ' another day of the same month keeps the rows; moving to the next month reloads.
        If myTabla.Rows.Count = 0 OrElse myTabla.AsEnumerable().All(Function(r) CDate(r("Fecha")).Month <> e.Start.Month) Then Carga()
    End Sub

    ''' <summary>Opens the event's edit screen (Formulario of the assembly Ensamblado in the program's folder) on its record.</summary>
    Private Sub uxgrd_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrd.CellDoubleClick
        Try
            If e.RowIndex < 0 Then Return
            ' The grid is bound to the sorted DefaultView, so the bound item is a DataRowView of
            ' myTabla.
            Dim fila As DataRowView = CType(uxgrd.Rows(e.RowIndex).DataBoundItem, DataRowView)
            Dim ev As Evento = CType(fila("Evento"), Evento)
            Dim objeto As Object = Nothing
            Dim tipo As Type = Nothing
            ControlUX.InstanciarObjetoSinReferencia(objeto, tipo, Declaraciones.GLOBAL_Ruta & ev.Ensamblado, ev.Formulario)
            ' objeto is late-bound, so Id, MdiParent and Show resolve at run time; the stored Id
            ' must convert to Integer.
            objeto.Id = CInt(fila("Id"))
            objeto.MdiParent = MdiParent
            ' Reloading when the screen closes shows the edits in the grid.
            AddHandler CType(objeto, Form).FormClosed, Sub() Carga()
            objeto.Show()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellDoubleClick]")
        End Try
    End Sub
End Class
