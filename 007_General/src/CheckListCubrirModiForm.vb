''' <summary>
''' Shows the questions of one checklist for one owner, grouped by area, lets the user set a value
''' and notes per question, and writes the answers back through stored procedures. CargarDatos fills
''' the shared myDataTable, and CargarControles walks it sorted by area name, calling CrearGrid once
''' per change of IdTipoArea to stack a group box holding a read-only grid for each area. Because
''' the grids are read-only, editing goes through the overlay controls uxcmbTipoValor and
''' uxtxtNotas. A double-click or Enter places one of them over the cell and remembers the grid in
''' myGridCombo, and losing focus copies the value back into the selected row. GuardarDatos finds
''' each area's grid again by its name and inserts, updates or deletes one answer per row.
''' </summary>
Public Class CheckListCubrirModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Declaraciones"

    Private iIdTipoPropietario As Integer

    ''' <summary>
    ''' Owner type sent both to the question query and to every saved answer, so it must be set
    ''' before CargarDatos runs.
    ''' </summary>
    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property

    Private iIdPropietario As Integer

    ''' <summary>
    ''' Owner sent with IdTipoPropietario to the question query and to every saved answer; it must
    ''' be set before CargarDatos runs.
    ''' </summary>
    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Grid whose cell is being edited by the overlay combo or text box; the lost-focus handlers
    ''' write into its selected row.
    ''' </summary>
    Dim myGridCombo As DataGridView

#End Region

#Region "Métodos formulario"

    Public Overrides Sub PreInicializacion()


    End Sub

    ''' <summary>
    ''' Uses Me.Id as the checklist and keeps the result in myDataTable, which CargarControles,
    ''' CrearGrid and GuardarDatos all read; each row carries question, answer and area columns.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Dim Param As New Recursos.Comun.Datos.GestorParametros
        Param.Add("@IdCheckList", Me.Id)
        Param.Add("@IdTipoPropietario", iIdTipoPropietario)
        Param.Add("@IdPropietario", iIdPropietario)

        myDataTable = Recursos.Comun.Datos.Select("up_MCL_Preguntas_Select_ChecklistPropietario", Param)

        Return myDataTable

    End Function

    Public Overrides Sub CargarControles()

        Dim contador As Integer = 0
        Dim idTipoArea As Integer = 0
        Dim drAreas As DataRow

        ' A table that is Nothing or empty leaves the panel without any grid.
        If Not myDataTable Is Nothing AndAlso myDataTable.Rows.Count > 0 Then

            myDataTable.DefaultView.Sort = "TipoArea ASC"
            ' ToTable takes its snapshot once, so the RowFilter that CrearGrid sets on this same
            ' view inside the loop does not change the rows being walked.
            For Each drAreas In myDataTable.DefaultView.ToTable.Rows

                ' A grid is made only when IdTipoArea differs from the previous row's. Example:
                ' sorted rows A(1), A(1), B(2) give grids for 1 and 2 with counters 0 and 1.
                ' Because idTipoArea starts at 0, leading rows whose IdTipoArea is null or 0 get
                ' no grid.
                If idTipoArea <> CInt(Recursos.Comun.Datos.IsNullOrNothing(drAreas("IdTipoArea"), 0)) Then
                    CrearGrid(Recursos.Comun.Datos.IsNullOrNothing(drAreas("IdTipoArea"), 0), Recursos.Comun.Datos.IsNullOrNothing(drAreas("TipoArea"), String.Empty), contador)
                    contador += 1
                End If

                idTipoArea = Recursos.Comun.Datos.IsNullOrNothing(drAreas("IdTipoArea"), 0)

            Next drAreas

        End If

        Me.Cursor = Cursors.Default

    End Sub

    Public Overrides Sub PostInicializacion()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' No checks are made, so this returns True.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Try
            'Validaciones

            Return True

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Walks areas in the same order and with the same change-of-IdTipoArea rule as
    ''' CargarControles, so each grid built there is visited once; every row is saved by its own
    ''' stored-procedure call.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        Dim idTipoArea As Integer = 0
        Dim param As New Recursos.Comun.Datos.GestorParametros
        Dim drAreas As DataRow
        Dim uxgrid As DataGridView
        Dim uxRow As DataGridViewRow

        ' CrearGrid leaves the view filtered to the last area; clearing the filter makes the walk
        ' see every row again.
        myDataTable.DefaultView.RowFilter = Nothing
        myDataTable.DefaultView.Sort = " TipoArea ASC "

        For Each drAreas In myDataTable.DefaultView.ToTable.Rows

            If idTipoArea <> CInt(Recursos.Comun.Datos.IsNullOrNothing(drAreas("IdTipoArea"), 0)) Then
                ' The grid is looked up by name inside its group box, so the name must match the
                ' one CrearGrid built from TipoArea.
                uxgrid = uxpnlAreas.Controls("uxgbxGrid" & Recursos.Comun.Datos.IsNullOrNothing(drAreas("TipoArea"), "")).Controls("uxgrdGrid" & Recursos.Comun.Datos.IsNullOrNothing(drAreas("TipoArea"), ""))

                'Recorremos el grid de cada área
                For Each uxRow In uxgrid.Rows

                    'Si se ha quedado un registro en vacío y tiene IdRespuesta entonces lo borro
                    If CInt(Recursos.Comun.Datos.IsNullOrNothing(uxRow.Cells("uxColumnIdTipoValor").Value, 0)) = 0 AndAlso CStr(Recursos.Comun.Datos.IsNullOrNothing(uxRow.Cells("uxColumnNotas").Value, "")) = "" Then
                        ' A row with no value and no notes is deleted only if it already has an
                        ' answer (for example IdRespuesta 15); an empty row with no answer is
                        ' skipped.
                        If CInt(Recursos.Comun.Datos.IsNullOrNothing(uxRow.Cells("uxColumnIdRespuesta").Value, 0)) <> 0 Then
                            Recursos.Comun.Datos.Execute("up_MCL_Respuestas_Delete", "@IdRespuesta", uxRow.Cells("uxColumnIdRespuesta").Value)
                        End If
                    Else

                        ' A fresh parameter set per row keeps the previous row's parameters from
                        ' being sent again.
                        param = New Recursos.Comun.Datos.GestorParametros

                        'Cargamos parámetros
                        param.Add("@IdPregunta", uxRow.Cells("uxColumnIdPregunta").Value)
                        param.Add("@IdTipoValor", uxRow.Cells("uxColumnIdTipoValor").Value)
                        param.Add("@Notas", uxRow.Cells("uxColumnNotas").Value)
                        param.Add("@IdTipoPropietario", iIdTipoPropietario)
                        param.Add("@IdPropietario", iIdPropietario)
                        param.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

                        ' IdRespuesta 0 means no stored answer yet, so the row is inserted with an
                        ' output parameter; any other value updates that answer. Example:
                        ' IdTipoValor 3 with IdRespuesta 0 inserts, while with IdRespuesta 8 it
                        ' updates answer 8.
                        If CInt(Recursos.Comun.Datos.IsNullOrNothing(uxRow.Cells("uxColumnIdRespuesta").Value, 0)) = 0 Then
                            param.Add("@IdRespuesta", 0, ParameterDirection.Output)
                            Recursos.Comun.Datos.Execute("up_MCL_Respuestas_Insert", param)
                        Else
                            param.Add("@IdRespuesta", CInt(Recursos.Comun.Datos.IsNullOrNothing(uxRow.Cells("uxColumnIdRespuesta").Value, 0)))
                            Recursos.Comun.Datos.Execute("up_MCL_Respuestas_Update", param)
                        End If

                    End If

                Next

            End If

            idTipoArea = Recursos.Comun.Datos.IsNullOrNothing(drAreas("IdTipoArea"), 0)
        Next

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

#Region "Funciones de apoyo"

    ''' <summary>
    ''' Builds one group box holding a read-only grid for an area, places it below the earlier ones,
    ''' and loads it with that area's rows only.
    ''' </summary>
    Public Sub CrearGrid(ByVal idTipoTarea As Integer, ByVal tipoArea As String, ByVal contadorGrid As Integer)

        Dim uxgbxAreas As New GroupBox
        Dim uxgrid As New DataGridView
        Dim uxColumna As DataGridViewTextBoxColumn

        Try
            'GroupBox
            uxgbxAreas.Name = "uxgbxGrid" & tipoArea
            uxgbxAreas.Text = tipoArea
            uxgbxAreas.Height = 220
            uxgbxAreas.Width = uxpnlAreas.Width - 20
            ' Boxes stack every 220 pixels, so the third area (contadorGrid 2) starts at 20 +
            ' 2*220 = 460.
            uxgbxAreas.Top = 20 + (contadorGrid * uxgbxAreas.Height)
            uxgbxAreas.Left = 10
            uxgbxAreas.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

            'Grid
            uxgrid.Name = "uxgrdGrid" & tipoArea
            uxgrid.Height = uxgbxAreas.Height - 30
            uxgrid.Width = uxgbxAreas.Width - 30
            uxgrid.Top = 25
            uxgrid.Left = 10

            uxgrid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

            ' Rows cannot be typed into, added or deleted here; values change only through the
            ' overlay editors opened by the handlers below.
            uxgrid.AllowUserToAddRows = False
            uxgrid.AllowUserToDeleteRows = False
            uxgrid.ReadOnly = True

            AddHandler uxgrid.CellDoubleClick, AddressOf uxgrid_CellDoubleClick
            AddHandler uxgrid.KeyDown, AddressOf uxGrid_KeyDown

            'Columnas
            'IdPregunta
            uxColumna = New DataGridViewTextBoxColumn
            ' The order in which columns are added fixes the indexes the handlers test: 0
            ' IdPregunta, 1 IdRespuesta, 2 Pregunta, 3 IdTipoValor, 4 TipoValor, 5 Observacion, 6
            ' Notas. Adding or moving a column shifts those numbers.
            uxColumna.Name = "uxColumnIdPregunta"
            uxColumna.DataPropertyName = "IdPregunta"
            uxColumna.HeaderText = "IdPregunta"
            uxColumna.Visible = False

            uxgrid.Columns.Add(uxColumna)

            'IdRespuesta
            uxColumna = New DataGridViewTextBoxColumn
            uxColumna.Name = "uxColumnIdRespuesta"
            uxColumna.DataPropertyName = "IdRespuesta"
            uxColumna.HeaderText = "IdRespuesta"
            uxColumna.Visible = False

            uxgrid.Columns.Add(uxColumna)

            'Pregunta
            uxColumna = New DataGridViewTextBoxColumn
            uxColumna.Name = "uxColumnPregunta"
            uxColumna.DataPropertyName = "Pregunta"
            uxColumna.HeaderText = "Pregunta"
            uxColumna.Width = 580

            uxgrid.Columns.Add(uxColumna)

            'IdTipoValor
            uxColumna = New DataGridViewTextBoxColumn
            uxColumna.Name = "uxColumnIdTipoValor"
            uxColumna.DataPropertyName = "IdTipoValor"
            uxColumna.HeaderText = "IdTipoValor"
            uxColumna.Visible = False

            uxgrid.Columns.Add(uxColumna)

            'TipoValor
            uxColumna = New DataGridViewTextBoxColumn
            uxColumna.Name = "uxColumnTipoValor"
            uxColumna.DataPropertyName = "TipoValor"
            uxColumna.HeaderText = "Valor"

            uxgrid.Columns.Add(uxColumna)

            'Observacion
            uxColumna = New DataGridViewTextBoxColumn
            uxColumna.Name = "uxColumnObservacion"
            uxColumna.DataPropertyName = "Observacion"
            uxColumna.HeaderText = "Observación"

            uxgrid.Columns.Add(uxColumna)

            'Notas
            uxColumna = New DataGridViewTextBoxColumn
            uxColumna.Name = "uxColumnNotas"
            uxColumna.DataPropertyName = "Notas"
            uxColumna.HeaderText = "Notas"

            uxgrid.Columns.Add(uxColumna)

            uxgbxAreas.Controls.Add(uxgrid)
            uxpnlAreas.Controls.Add(uxgbxAreas)

            ' The filter stays on the shared view after this call, which is why GuardarDatos
            ' clears it before saving.
            myDataTable.DefaultView.RowFilter = "IdTipoArea = " & idTipoTarea
            Recursos.Comun.ControlUX.CargaGrid(myDataTable.DefaultView.ToTable, uxgrid)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Opens an overlay editor over the clicked cell: the value combo for column 4 (TipoValor) and
    ''' the notes text box for column 6 (Notas).
    ''' </summary>
    Private Sub uxgrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Dim Punto As Point
        Dim uxgrid As DataGridView

        Try

            uxgrid = sender

            'Damos la posición del control
            Punto = uxgrid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location

            If e.ColumnIndex = 4 Then
                myGridCombo = uxgrid

                ' The cell rectangle is relative to the grid, so the grid's and its group box's
                ' locations are added to put the editor over the cell.
                uxcmbTipoValor.Location = New Point(Punto.X + uxgrid.Location.X + uxgrid.Parent.Location.X, _
                                                     Punto.Y + uxgrid.Location.Y + uxgrid.Parent.Location.Y)

                uxcmbTipoValor.Size = uxgrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                ' Starts the combo on the row's stored IdTipoValor rather than on its shown text.
                uxcmbTipoValor.Valor = uxgrid.Rows(e.RowIndex).Cells("uxColumnIdTipoValor").Value
                uxcmbTipoValor.Visible = True
                uxcmbTipoValor.Focus()

            ElseIf e.ColumnIndex = 6 Then
                myGridCombo = uxgrid

                uxtxtNotas.Location = New Point(Punto.X + uxgrid.Location.X + uxgrid.Parent.Location.X, _
                                                     Punto.Y + uxgrid.Location.Y + uxgrid.Parent.Location.Y)
                uxtxtNotas.Size = uxgrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                uxtxtNotas.Valor = Recursos.Comun.Datos.IsNullOrNothing(uxgrid.Rows(e.RowIndex).Cells("uxColumnNotas").Value, "")
                uxtxtNotas.Visible = True
                uxtxtNotas.Focus()

            Else
                ' Other columns open no editor and forget the remembered grid.
                myGridCombo = Nothing
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Enter on any column except 1 replays the double-click for the first selected cell;
            ' SuppressKeyPress keeps the grid from also acting on Enter.
            If CType(sender, DataGridView).SelectedCells(0).ColumnIndex <> 1 AndAlso _
                e.KeyCode = Keys.Enter Then
                uxgrid_CellDoubleClick(sender, New System.Windows.Forms.DataGridViewCellEventArgs(CType(sender, DataGridView).SelectedCells(0).ColumnIndex, CType(sender, DataGridView).SelectedCells(0).RowIndex))
                e.SuppressKeyPress = True
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoValor_LostFocusComboBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoValor.LostFocusComboBox
        Try
            ' Writes the chosen id and its shown text into the selected row of the remembered
            ' grid; GuardarDatos later reads the id from this cell, then the combo is hidden.
            myGridCombo.Rows(myGridCombo.SelectedCells(0).RowIndex).Cells("uxColumnIdTipoValor").Value = uxcmbTipoValor.Valor
            myGridCombo.Rows(myGridCombo.SelectedCells(0).RowIndex).Cells("uxColumnTipoValor").Value = uxcmbTipoValor.ComboBox.Text
            uxcmbTipoValor.Visible = False
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoValor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxcmbTipoValor.KeyPress
        Try
            ' Enter commits the value the same way as leaving the combo does.
            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
                Me.uxcmbTipoValor_LostFocusComboBox(sender, New EventArgs)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtNotas_LostFocusTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtNotas.LostFocusTextBox
        Try
            ' The Notas written here, together with IdTipoValor, is what GuardarDatos checks to
            ' choose between saving and deleting the row's answer.
            myGridCombo.Rows(myGridCombo.SelectedCells(0).RowIndex).Cells("uxColumnNotas").Value = uxtxtNotas.Valor
            uxtxtNotas.Visible = False
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
