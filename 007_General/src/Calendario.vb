' A calendar control that draws into the grid uxgrd, where every cell holds its own Bitmap and, in
' its Tag, the colours of the events falling in it. MostrarFechas rebuilds the grid for Formato
' with DarFormato. It then paints in a fixed order: blank cells, greyed non-existent days, event
' colours, and weekend marks last so their letters sit on top. A selection change repeats that
' painting without the rebuild, so the black border follows selected cells. MarcarFecha and the
' other list methods change only the stored events; nothing is redrawn until MostrarFechas runs.
Imports System.ComponentModel

Public Class Calendario
    ''' <summary>
    ''' True until the first DarFormato finishes and again during every rebuild;
    ''' uxgrd_SelectionChanged returns early while it is set, because the cells' bitmaps and colour
    ''' lists do not exist yet or are being replaced.
    ''' </summary>
    Private bFormateando As Boolean = True
    ''' <summary>
    ''' Events shown by the control; MarcarFecha keeps it free of duplicates as judged by
    ''' Evento.Equals.
    ''' </summary>
    Private eventos As New List(Of Evento)
    ''' <summary>
    ''' Largest column width and row height met when the bitmaps were created; every painting
    ''' routine draws with this size rather than the cell's own.
    ''' </summary>
    Private tamañoCelda As Size
    ''' <summary>
    ''' Weekend cells without events get colorFinDeSemana; day columns past a month's end get
    ''' colorDiasNoValidos.
    ''' </summary>
    Private colorFinDeSemana As Color = Color.LightGray
    Private colorDiasNoValidos As Color = Color.FromKnownColor(KnownColor.ControlDark)

    ''' <summary>
    ''' Raised after the grid has been repainted for a new selection, passing on the grid's own
    ''' sender and arguments.
    ''' </summary>
    Event SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised by CambiarAño after the year picker rebuilt the grid, with the combo box as sender.
    ''' </summary>
    Event YearChanged(ByVal sender As Object, ByVal Year As Integer)

    ''' <summary>
    ''' One marked entry. Fecha places it in the year and day views, DiaSemana in the week view (1
    ''' is the Monday row, 7 Sunday), and the default hours cover the whole day from 0:00 to 23:59;
    ''' only hour and minute of HoraInicio and HoraFin are read.
    ''' </summary>
    Public Class Evento
        Public Property Fecha As DateTime
        Public Property DiaSemana As Integer
        Public Property HoraInicio As DateTime = DateTimePicker.MinimumDateTime
        Public Property HoraFin As DateTime = DateTimePicker.MaximumDateTime
        Public Property Color As Color = Drawing.Color.White
        Public Property Descripcion As String
        Public Property Observacion As String

        ''' <summary>
        ''' Equal when both fall on the same short date and share weekday, start and end minute of
        ''' the day, colour and texts; seconds and the date part of the hours are ignored, so
        ''' MarcarFecha and DesmarcarFecha match by value.
        ''' </summary>
        Public Overrides Function Equals(obj As Object) As Boolean
            If obj Is Nothing OrElse Not Me.GetType Is obj.GetType Then Return False
            Dim e As Evento = DirectCast(obj, Evento)

            If e.Fecha.ToShortDateString <> Me.Fecha.ToShortDateString Then Return False
            If Not e.DiaSemana = Me.DiaSemana Then Return False
            If Not e.HoraInicio.Hour * 60 + e.HoraInicio.Minute = Me.HoraInicio.Hour * 60 + Me.HoraInicio.Minute Then Return False
            If Not e.HoraFin.Hour * 60 + e.HoraFin.Minute = Me.HoraFin.Hour * 60 + Me.HoraFin.Minute Then Return False
            If Not e.Color = Me.Color Then Return False
            If Not e.Descripcion = Me.Descripcion Then Return False
            If Not e.Observacion = Me.Observacion Then Return False

            e = Nothing
            Return True
        End Function
        ''' <summary>
        ''' Hashes the fields Equals compares, with hours reduced to minutes of the day, so equal
        ''' entries hash alike; Xor binds more loosely than * and +, so each minute total is built
        ''' before it is combined.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Return Me.Fecha.ToShortDateString.GetHashCode Xor
                Me.DiaSemana Xor
                Me.HoraInicio.Hour * 60 + Me.HoraInicio.Minute Xor
                Me.HoraFin.Hour * 60 + Me.HoraFin.Minute Xor
                Me.Color.GetHashCode Xor
                Me.Descripcion.GetHashCode Xor
                Me.Observacion.GetHashCode
        End Function
        ''' <summary>
        ''' Builds one tooltip line: date, bracketed start and end times, description and the
        ''' observation in parentheses; each event in a cell appends such a line.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.Fecha.ToShortDateString & " [" & Me.HoraInicio.ToShortTimeString & "]->[" &
                Me.HoraFin.ToShortTimeString & "] " & Me.Descripcion & " (" & Me.Observacion & ")"
        End Function
    End Class

    ''' <summary>
    ''' Año shows the year of FechaActual, AñoPersonalizado the months from Formato_FechaInicio to
    ''' Formato_FechaFin, Dia the hours of FechaActual split into IntervaloMinutos slots, and
    ''' Horario a Monday-first week by hour.
    ''' </summary>
    Public Enum eFormato
        Año
        AñoPersonalizado
        Dia
        Horario
    End Enum

    ''' <summary>
    ''' These properties are hidden from the designer and not persisted by it; changing any of them
    ''' redraws nothing until MostrarFechas runs.
    ''' </summary>
    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Formato As eFormato
    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Formato_FechaInicio As Date
    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Formato_FechaFin As Date
    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property FechaActual As Date
    ''' <summary>
    ''' Minutes per column in the day view and per slot in the week view; VerFechasMarcadas divides
    ''' 60 by it in every format, so it must not be zero.
    ''' </summary>
    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property IntervaloMinutos As Integer
    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property ColorCalendario As Color

    ''' <summary>
    ''' The grid stays empty until MostrarFechas is called; every later resize of the grid rebuilds
    ''' it through MostrarFechas, so row heights are refitted.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Formato = eFormato.Año
        Formato_FechaInicio = Today
        Formato_FechaFin = Today
        FechaActual = Today
        IntervaloMinutos = 10
        ColorCalendario = Color.FromKnownColor(KnownColor.Control)

        AddHandler uxgrd.CellDoubleClick, AddressOf uxgrd_CellDoubleClick
        AddHandler uxgrd.SelectionChanged, AddressOf uxgrd_SelectionChanged
        AddHandler uxgrd.CellMouseDown, AddressOf uxgrd_CellMouseDown
        AddHandler uxgrd.SizeChanged, AddressOf MostrarFechas
    End Sub

    ''' <summary>
    ''' Row i of the year views is i months after Formato_FechaInicio; with a start in November
    ''' 2023, row 3 is February 2024.
    ''' </summary>
    Private Function FechaPorFila(ByVal fila As Integer) As Date
        Return DateAdd(DateInterval.Month, fila, Formato_FechaInicio)
    End Function
    ''' <summary>
    ''' Inverse of FechaPorFila, counting whole months: a November 2023 start and a date in February
    ''' 2024 give (2024*12+2)-(2023*12+11) = 3, so FilaPorFecha(Formato_FechaFin) is the last row
    ''' index.
    ''' </summary>
    Private Function FilaPorFecha(ByVal fecha As Date) As Integer
        Return (fecha.Year * 12 + fecha.Month) - (Formato_FechaInicio.Year * 12 + Formato_FechaInicio.Month)
    End Function

    ''' <summary>
    ''' Rebuilds columns, rows, headers and the per-cell bitmap and colour list for Formato; all
    ''' painting routines rely on each cell having an Image Value and a List(Of Color) Tag.
    ''' </summary>
    Private Sub DarFormato()
        bFormateando = True
        uxgrd.SuspendLayout()
        ' Old bitmaps are collected first and disposed only after the grid is cleared, so no cell
        ' still shows a disposed image.
        Dim imagenesAnteriores As New List(Of IDisposable)
        For Each fila As DataGridViewRow In uxgrd.Rows
            For Each celda As DataGridViewCell In fila.Cells
                If TypeOf celda.Value Is IDisposable Then imagenesAnteriores.Add(DirectCast(celda.Value, IDisposable))
            Next
        Next
        uxgrd.Columns.Clear()
        uxgrd.Rows.Clear()
        For Each imagen As IDisposable In imagenesAnteriores
            imagen.Dispose()
        Next

        Select Case Formato
            Case eFormato.Año, eFormato.AñoPersonalizado
                ' 31 columns, one per possible day of a month; columns beyond a month's length are
                ' greyed later by MarcarDiasNoValidos.
                For i As Integer = 0 To 30
                    uxgrd.Columns.Add(New DataGridViewImageColumn(False))
                    CType(uxgrd.Columns.Item(i), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                    uxgrd.Columns.Item(i).HeaderCell.Value = CStr(i + 1)
                    uxgrd.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' Only Año takes its range from FechaActual; AñoPersonalizado keeps the range
                ' already set.
                If Formato = eFormato.Año Then
                    Formato_FechaInicio = New Date(FechaActual.Year, 1, 1)
                    Formato_FechaFin = New Date(FechaActual.Year, 12, 31)
                End If

                uxgrd.ColumnHeadersHeight = 20
                ' Fits all month rows into the grid height, the header taking the remainder: 12
                ' rows in a 300-pixel grid give (300 - 20 - 11) / 12 = 22.4, stored as 22; 22*12 =
                ' 264 fits, so rows are 22 high and the header 36. Results outside 20 to 45 are
                ' clamped and the header stays 20.
                Dim sizFila As Integer = (uxgrd.Size.Height - uxgrd.ColumnHeadersHeight - FilaPorFecha(Formato_FechaFin)) / (FilaPorFecha(Formato_FechaFin) + 1)
                If sizFila > 45 Then
                    uxgrd.RowTemplate.Height = 45
                ElseIf sizFila < 20 Then
                    uxgrd.RowTemplate.Height = 20
                Else
                    If uxgrd.Size.Height >= sizFila * (FilaPorFecha(Formato_FechaFin) + 1) Then
                        uxgrd.RowTemplate.Height = sizFila
                        uxgrd.ColumnHeadersHeight = uxgrd.Size.Height - sizFila * (FilaPorFecha(Formato_FechaFin) + 1)
                    End If
                End If

                For i As Integer = 0 To FilaPorFecha(Formato_FechaFin)
                    uxgrd.Rows.Add()
                    Dim fecha As Date = DateAdd(DateInterval.Month, i, Formato_FechaInicio)
                    ' The two-digit year is appended only when the range spans more than one
                    ' calendar year, and the top-left header then stays without a year.
                    uxgrd.Rows.Item(i).HeaderCell.Value = MonthName(fecha.Month).ToUpper & IIf(Formato_FechaFin.Year = Formato_FechaInicio.Year, "", "/" & Format(fecha, "yy"))
                Next

                If Formato_FechaFin.Year = Formato_FechaInicio.Year Then
                    uxgrd.TopLeftHeaderCell.Value = Formato_FechaInicio.Year.ToString()
                End If
            Case eFormato.Dia
                ' One column per IntervaloMinutos slot of an hour, so 10 gives six columns headed
                ' 0 to 50 min., and one row per hour.
                For i As Integer = 0 To CInt(60 / IntervaloMinutos) - 1
                    uxgrd.Columns.Add(New DataGridViewImageColumn(False))
                    CType(uxgrd.Columns.Item(i), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                    uxgrd.Columns.Item(i).HeaderCell.Value = CStr(i * IntervaloMinutos) & " min."
                    uxgrd.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                For i As Integer = 0 To 23
                    uxgrd.Rows.Add()
                    uxgrd.Rows.Item(i).HeaderCell.Value = i.ToString & " h."
                Next
                uxgrd.TopLeftHeaderCell.Value = FechaActual.ToShortDateString
            Case eFormato.Horario
                For i As Integer = 0 To 23
                    uxgrd.Columns.Add(New DataGridViewImageColumn(False))
                    CType(uxgrd.Columns.Item(i), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                    uxgrd.Columns.Item(i).HeaderCell.Value = CStr(i) & "h"
                    uxgrd.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' Weekday rows start with Monday, which is why Evento.DiaSemana 1 maps to row 0.
                For i As Integer = 0 To 6
                    uxgrd.Rows.Add()
                    uxgrd.Rows.Item(i).HeaderCell.Value = UCase(WeekdayName(i + 1, False, FirstDayOfWeek.Monday))
                Next
                uxgrd.TopLeftHeaderCell.Value = String.Empty
        End Select

        Me.tamañoCelda = Size.Empty
        ' Each cell gets a blank Bitmap sized by the running maximum of widths and heights met so
        ' far, an empty colour list and no tooltip.
        For i As Integer = 0 To uxgrd.Columns.Count - 1
            If uxgrd.Columns.Item(i).Width > Me.tamañoCelda.Width Then Me.tamañoCelda.Width = uxgrd.Columns.Item(i).Width
            For j As Integer = 0 To uxgrd.Rows.Count - 1
                If uxgrd.Rows(j).Height > Me.tamañoCelda.Height Then Me.tamañoCelda.Height = uxgrd.Rows.Item(j).Height
                uxgrd.Rows(j).Cells.Item(i).Value = New Bitmap(Me.tamañoCelda.Width, Me.tamañoCelda.Height)
                uxgrd.Rows(j).Cells.Item(i).Tag = New List(Of Color)
                uxgrd.Rows(j).Cells.Item(i).ToolTipText = ""
            Next
        Next

        uxgrd.TopLeftHeaderCell.Style.BackColor = Me.ColorCalendario
        uxgrd.TopLeftHeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        uxgrd.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)

        uxgrd.ResumeLayout()
        bFormateando = False
    End Sub
    ''' <summary>
    ''' Empties every cell's colour list and repaints it white, keeping the border on selected
    ''' cells; the later steps add colours back.
    ''' </summary>
    Private Sub PonerEnBlanco()
        uxgrd.SuspendLayout()
        For i As Integer = 0 To uxgrd.Columns.Count - 1
            For j As Integer = 0 To uxgrd.Rows.Count - 1
                Dim cel As DataGridViewCell = uxgrd.Rows.Item(j).Cells.Item(i)
                DirectCast(cel.Tag, List(Of Color)).Clear()
                PintaCeldaColor(cel)
                cel.ToolTipText = ""
            Next
        Next
        uxgrd.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Year views only. Weekday with Monday first gives 6 for Saturday and 7 for Sunday; such cells
    ''' turn grey only when no event colour is stored, but always get an S or D in the corner, drawn
    ''' over any event colours because this runs after VerFechasMarcadas.
    ''' </summary>
    Private Sub MarcarFinDeSemana()
        Dim cel As DataGridViewCell
        Dim diaSem As Integer
        Dim grafCel As Graphics
        Dim fuente As New Font("Arial", 8)

        uxgrd.SuspendLayout()
        If Me.Formato = eFormato.Año Or Me.Formato = eFormato.AñoPersonalizado Then
            For i As Integer = 0 To FilaPorFecha(Formato_FechaFin)
                For j As Integer = 0 To DateTime.DaysInMonth(FechaPorFila(i).Year, FechaPorFila(i).Month) - 1
                    diaSem = Weekday(New Date(FechaPorFila(i).Year, FechaPorFila(i).Month, j + 1), FirstDayOfWeek.Monday)
                    If diaSem > 5 Then
                        cel = uxgrd.Rows(i).Cells(j)
                        If DirectCast(cel.Tag, List(Of Color)).Count = 0 Then
                            PintaCeldaColor(cel, colorFinDeSemana)
                        End If

                        grafCel = Graphics.FromImage(DirectCast(cel.Value, Image))
                        Select Case diaSem
                            Case 6 'sabado
                                grafCel.DrawString("S", fuente, Brushes.Black, 0, 0)
                            Case 7 'domingo
                                grafCel.DrawString("D", fuente, Brushes.Black, 0, 0)
                        End Select
                        grafCel.Dispose()
                    End If
                Next
            Next
        End If
        fuente.Dispose()
        uxgrd.ResumeLayout()
    End Sub
    Private Sub MarcarDiasNoValidos()
        uxgrd.SuspendLayout()
        If Me.Formato = eFormato.Año Or Me.Formato = eFormato.AñoPersonalizado Then
            For i As Integer = 0 To FilaPorFecha(Formato_FechaFin)
                ' Colours the columns from the month's length to 30, the days that do not exist:
                ' February with 28 days greys columns 28, 29 and 30. These colours are not added
                ' to the Tag list.
                For diasEnMes As Integer = DateTime.DaysInMonth(FechaPorFila(i).Year, FechaPorFila(i).Month) To 30
                    Dim cel As DataGridViewCell = uxgrd.Rows.Item(i).Cells.Item(diasEnMes)
                    PintaCeldaColor(cel, colorDiasNoValidos)
                Next
            Next
        End If
        uxgrd.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Adds each relevant event's colour to the Tag list and a tooltip line of every cell it
    ''' covers, then repaints it. Year views take events whose Fecha lies in the range, the day view
    ''' only those whose Fecha equals FechaActual exactly, the week view every event by DiaSemana
    ''' whatever its date.
    ''' </summary>
    Private Sub VerFechasMarcadas()
        Dim cel As DataGridViewCell
        ' One bit per slot of an hour, used only in the week view.
        Dim mb As New BitArray(60 \ IntervaloMinutos, False)

        uxgrd.SuspendLayout()
        Select Case Formato
            Case eFormato.Año, eFormato.AñoPersonalizado
                For Each fecha As Evento In eventos
                    If fecha.Fecha >= Formato_FechaInicio And fecha.Fecha <= Formato_FechaFin Then
                        cel = uxgrd.Rows(FilaPorFecha(fecha.Fecha)).Cells(fecha.Fecha.Day - 1)
                        DirectCast(cel.Tag, List(Of Color)).Add(fecha.Color)
                        cel.ToolTipText = cel.ToolTipText & vbCr & vbLf & fecha.ToString
                        PintaCeldaColor(cel)
                    End If
                Next
            Case eFormato.Dia
                For Each fecha As Evento In BuscarFechaMarcada(Me.FechaActual)
                    ' Hours are inclusive, so 9:25 to 11:15 touches rows 9, 10 and 11; the default
                    ' whole-day hours reach row 23.
                    For i As Integer = fecha.HoraInicio.Hour To fecha.HoraFin.Hour
                        For j As Integer = 0 To uxgrd.ColumnCount - 1
                            ' In the start and end hours only slots the event covers, partly covered
                            ' ones included, are painted. With 10-minute slots, start 9:25 gives
                            ' 2 > j up to j = 1, so 9 h starts at column 2; end 11:15 gives 1.5 < j
                            ' from j = 2, so 11 h keeps columns 0 and 1.
                            If i = fecha.HoraInicio.Hour Then 'Es la hora de inicial
                                If fecha.HoraInicio.Minute \ Me.IntervaloMinutos > j Then
                                    Continue For
                                End If
                            End If
                            If i = fecha.HoraFin.Hour Then 'Es la hora de fin
                                ' An end on the hour gives 0, so only column 0 of the end hour is
                                ' painted; the default end 23:59 gives 5.9 with 10-minute slots,
                                ' covering all six columns.
                                If fecha.HoraFin.Minute / Me.IntervaloMinutos < j Then
                                    Continue For
                                End If
                            End If

                            cel = uxgrd.Rows(i).Cells(j)
                            DirectCast(cel.Tag, List(Of Color)).Add(fecha.Color)
                            cel.ToolTipText = cel.ToolTipText & vbCr & vbLf & fecha.ToString
                            PintaCeldaColor(cel)
                        Next
                    Next
                Next
            Case eFormato.Horario
                For Each fecha As Evento In eventos
                    For i As Integer = fecha.HoraInicio.Hour To fecha.HoraFin.Hour
                        ' DiaSemana 1 to 7 selects the row; each hour from start to end is one
                        ' column.
                        cel = uxgrd.Rows(fecha.DiaSemana - 1).Cells(i)
                        DirectCast(cel.Tag, List(Of Color)).Add(fecha.Color)
                        cel.ToolTipText = cel.ToolTipText & vbCr & vbLf & fecha.ToString
                        ' The bit array is shared, so it is cleared for every cell before this
                        ' hour's slots are set.
                        mb.SetAll(False)
                        ' Marks the slots of this hour the event covers, partly covered ones
                        ' included: start 9:25 with 10-minute slots starts at slot 2. An end exactly on
                        ' the hour marks no slot in that hour, though the cell still gets the
                        ' colour and tooltip.
                        For j As Integer = If(i = fecha.HoraInicio.Hour, fecha.HoraInicio.Minute \ Me.IntervaloMinutos, 0) To If(i = fecha.HoraFin.Hour, (fecha.HoraFin.Minute + Me.IntervaloMinutos - 1) \ Me.IntervaloMinutos - 1, mb.Count - 1)
                            ' The end bound rounds up to the slot holding the end minute: end
                            ' 10:25 with 10-minute slots gives (25 + 9) \ 10 - 1 = 2, so slots 0
                            ' to 2 are set; the default end 23:59 gives 5, the last slot.
                            mb(j) = True
                        Next
                        PintaCeldaColor(cel, mb)
                    Next
                Next
        End Select
        uxgrd.ResumeLayout()
    End Sub

    ''' <summary>
    ''' In Año, double-clicking a real day opens the day view for that date, while a greyed column
    ''' past the month's end does nothing. In the day view any double-click, headers included,
    ''' returns to the year of FechaActual. AñoPersonalizado and Horario ignore double-clicks.
    ''' </summary>
    Private Sub uxgrd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Formato = eFormato.Año AndAlso e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then
            If e.ColumnIndex < Date.DaysInMonth(FechaPorFila(e.RowIndex).Year, FechaPorFila(e.RowIndex).Month) Then
                FechaActual = New Date(FechaPorFila(e.RowIndex).Year, FechaPorFila(e.RowIndex).Month, e.ColumnIndex + 1)
                Me.Formato = eFormato.Dia
                Me.MostrarFechas()
                Exit Sub
            End If
        End If

        If Formato = eFormato.Dia Then
            Me.Formato = eFormato.Año
            Me.MostrarFechas()
        End If
    End Sub
    ''' <summary>
    ''' Repeats MostrarFechas' painting steps without DarFormato, reusing the bitmaps and lists, so
    ''' selection borders are redrawn with the contents.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If bFormateando Then Exit Sub

        PonerEnBlanco()
        MarcarDiasNoValidos()
        VerFechasMarcadas()
        MarcarFinDeSemana()

        RaiseEvent SelectionChanged(sender, e)
    End Sub

    Private Sub uxgrd_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' A right-click on the top-left header in Año replaces the grid's context menu with a year
        ' list from 1 to 9999 preselected on the current year, disposing the previous menu.
        If Formato = eFormato.Año AndAlso e.Button = MouseButtons.Right AndAlso e.RowIndex = -1 AndAlso e.ColumnIndex = -1 Then
            Dim cMenu As New ContextMenuStrip()
            Dim cbYear As New ToolStripComboBox()
            For year As Integer = Date.MinValue.Year To Date.MaxValue.Year
                cbYear.Items.Add(year)
            Next
            cMenu.Items.Add(cbYear)

            cbYear.ComboBox.DropDownStyle = ComboBoxStyle.Simple
            cbYear.ComboBox.SelectedItem = Me.FechaActual.Year
            Dim menuAnterior As ContextMenuStrip = uxgrd.ContextMenuStrip
            uxgrd.ContextMenuStrip = cMenu
            If menuAnterior IsNot Nothing Then menuAnterior.Dispose()

            ' Attached after SelectedItem is set, so the preselection does not itself change the
            ' year.
            AddHandler cbYear.SelectedIndexChanged, AddressOf CambiarAño
        End If
    End Sub
    ''' <summary>
    ''' Moves FechaActual to 1 January of the picked year and rebuilds; Formato is Año here, so
    ''' DarFormato takes that whole year as the range.
    ''' </summary>
    Private Sub CambiarAño(ByVal sender As Object, ByVal e As EventArgs)
        Dim cb As ToolStripComboBox = sender
        Me.FechaActual = New Date(cb.SelectedItem, 1, 1)
        uxgrd.ContextMenuStrip.Close()
        uxgrd.TopLeftHeaderCell.Value = CStr(Me.FechaActual.Year)
        Me.MostrarFechas()
        RaiseEvent YearChanged(sender, FechaActual.Year)
    End Sub


    ''' <summary>
    ''' Ignores an event equal by value to one already stored; neither this nor the other list
    ''' methods repaint.
    ''' </summary>
    Public Sub MarcarFecha(ByVal fecha As Evento)
        If eventos.Contains(fecha) Then Exit Sub
        eventos.Add(fecha)
    End Sub
    ''' <summary>
    ''' Removes the first stored event equal by value, or nothing when none matches.
    ''' </summary>
    Public Sub DesmarcarFecha(ByVal fecha As Evento)
        eventos.Remove(fecha)
    End Sub
    Public Sub DesmarcarTodo()
        eventos.Clear()
    End Sub
    ''' <summary>
    ''' Matches Fecha by full DateTime equality, so an event whose Fecha carries a time of day is
    ''' not found for a midnight date.
    ''' </summary>
    Public Function BuscarFechaMarcada(ByVal fecha As Date) As List(Of Evento)
        Dim eventosEnFecha As New List(Of Evento)
        For Each f As Evento In eventos
            If f.Fecha = fecha Then
                eventosEnFecha.Add(f)
            End If
        Next
        Return eventosEnFecha
    End Function

    ''' <summary>
    ''' DarFormato's fresh bitmaps are painted white first, then invalid days, event colours and
    ''' weekend marks are drawn over them in that order.
    ''' </summary>
    Public Sub MostrarFechas()
        Me.DarFormato()
        Me.PonerEnBlanco()
        Me.MarcarDiasNoValidos()
        Me.VerFechasMarcadas()
        Me.MarcarFinDeSemana()
    End Sub
    ''' <summary>
    ''' Year view: one date per selected cell, skipping cells past the month's end (column 30 in
    ''' April) because the Date constructor throws and the exception is swallowed. Day view: only
    ''' FechaActual. Other formats give an empty list. Sorted ascending.
    ''' </summary>
    Public Function FechasSeleccionadas() As List(Of Date)
        Dim fechas As New List(Of Date)
        If Formato = eFormato.Año Then
            For Each cel As DataGridViewCell In uxgrd.SelectedCells
                Try
                    fechas.Add(New Date(FechaPorFila(cel.RowIndex).Year, FechaPorFila(cel.RowIndex).Month, cel.ColumnIndex + 1))
                Catch ex As Exception
                End Try
            Next
        End If

        If Formato = eFormato.Dia Then
            fechas.Add(FechaActual)
        End If

        fechas.Sort()
        Return fechas
    End Function
    Public Function HorasSeleccionadas() As List(Of DateTime)
        Dim fechas As New List(Of DateTime)
        If Formato = eFormato.Dia Then
            For Each cel As DataGridViewCell In uxgrd.SelectedCells
                ' Row is the hour and column times IntervaloMinutos the minute, on today's date:
                ' row 9, column 3 with 10-minute slots gives today at 9:30.
                fechas.Add(Date.Today.Add(TimeValue(cel.RowIndex & ":" & cel.ColumnIndex * IntervaloMinutos).TimeOfDay))
            Next
        End If
        ' The year view reports the whole possible range as its hours.
        If Formato = eFormato.Año Then
            fechas.Add(Date.MinValue)
            fechas.Add(Date.MaxValue)
        End If

        fechas.Sort()
        Return fechas
    End Function

    ''' <summary>
    ''' Gives each stored colour a vertical stripe: colour i is filled from i * Width / count to the
    ''' right edge and later colours cover the rest, so three colours in a 30-pixel cell start at 0,
    ''' 10 and 20. An empty list leaves the cell white.
    ''' </summary>
    Private Sub PintaCeldaColor(ByRef cell As DataGridViewCell)
        Dim grafico As Graphics = Graphics.FromImage(DirectCast(cell.Value, Image))
        Dim listColores As List(Of Color) = DirectCast(cell.Tag, List(Of Color))
        grafico.Clear(Color.White)

        For i As Integer = 0 To listColores.Count - 1
            Using pincel As New SolidBrush(listColores.Item(i))
                grafico.FillRectangle(pincel,
                    CInt(i * (Me.tamañoCelda.Width / listColores.Count)), 0,
                    Me.tamañoCelda.Width,
                    Me.tamañoCelda.Height)
            End Using
        Next

        If cell.Selected Then grafico.DrawRectangle(Pens.Black, 0, 0, Me.tamañoCelda.Width - 1, Me.tamañoCelda.Height - 1)
        grafico.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the whole bitmap with one colour, then redraws the selection border.
    ''' </summary>
    Private Sub PintaCeldaColor(ByRef cell As DataGridViewCell, ByVal color As Color)
        Dim grafico As Graphics = Graphics.FromImage(DirectCast(cell.Value, Image))
        grafico.Clear(color)

        If cell.Selected Then grafico.DrawRectangle(Pens.Black, 0, 0, Me.tamañoCelda.Width - 1, Me.tamañoCelda.Height - 1)
        grafico.Dispose()
    End Sub
    Private Sub PintaCeldaColor(ByRef cell As DataGridViewCell, ByVal myBitArray As BitArray)
        Dim grafico As Graphics = Graphics.FromImage(DirectCast(cell.Value, Image))
        Dim listColores As List(Of Color) = DirectCast(cell.Tag, List(Of Color))

        ' The bitmap is not cleared first, so this draws over what PonerEnBlanco and earlier calls
        ' left; only the newest colour is drawn here, earlier ones having been drawn with their own
        ' slots. Each colour starts lower by Height / count and runs to the bottom; across, only
        ' slots set in myBitArray are filled, each one pixel wider than a slot so neighbours overlap.
        For i As Integer = listColores.Count - 1 To listColores.Count - 1
            For j As Integer = 0 To myBitArray.Count - 1
                If myBitArray(j) = True Then
                    Using pincel As New SolidBrush(listColores.Item(i))
                        ' The second of two colours in a 20-pixel-high cell starts at y = 1 * 20 /
                        ' 2 = 10; in a 60-pixel cell with six slots each set slot is drawn 11
                        ' pixels wide from j * 10.
                        grafico.FillRectangle(pincel,
                            CInt(j * (Me.tamañoCelda.Width / myBitArray.Count)),
                            CInt(i * (Me.tamañoCelda.Height / listColores.Count)),
                             CInt(Me.tamañoCelda.Width / myBitArray.Count) + 1,
                             Me.tamañoCelda.Height - 1)
                    End Using
                End If
            Next
        Next

        If cell.Selected Then grafico.DrawRectangle(Pens.Black, 0, 0, Me.tamañoCelda.Width - 1, Me.tamañoCelda.Height - 1)
        grafico.Dispose()
    End Sub

End Class
