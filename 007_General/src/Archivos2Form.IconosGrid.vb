' Puts icons and tooltips on two file grids and routes mouse actions on them: the main grid uxgrd
' and the details grid uxgrdDetalles. PonerIconos and PonerIconosDetalles walk every row of their
' grid, and PonerIconos hands each row that has a file id to PonerIconoFila. PonerIconoFila
' chooses the bitmap from the row's ModoTrabajo value and its document extension, using the
' 16-suffixed resource set unless ModoTactil is on. uxgrd_Sorted runs PonerIconos again after each
' sort. Mouse-down on uxgrd selects rows or starts a copy drag, and DragOver accepts that copy.
Imports Recursos.Comun.Datos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Wrapper.Archivos
Imports Avisos.Entidades.Constantes
Imports ExpTreeLib
Imports Recursos.ModuloArchivos
Imports Recursos.Declaraciones

Partial Public Class Archivos2Form
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' Sends a click on an action column of the details grid to the matching operation. Clicks on
    ''' any other column, including the row header at index -1, do nothing. Any exception from the
    ''' called operation is logged here and not passed on.
    ''' </summary>
    Private Sub uxgrdDetalles_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdDetalles.CellClick
        Try

            ' The Index values are read at run time and compared in order, so the first column
            ' whose index equals e.ColumnIndex is the one that runs.
            Select Case e.ColumnIndex
                Case uxColumnAbrir2.Index
                    AbrirArchivo(sender, e)
                Case uxColumnDescargar2.Index
                    DescargarArchivo(sender, e)
                Case uxColumnImprimir2.Index
                    Imprimir(sender, e)
                Case uxColumnEnviarCorreo2.Index
                    EnviarCorreo(sender, e)
                Case uxColumnIcono2.Index
                    MostrarEnVisualizador(sender, e)
            End Select
            Return
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Both parameters are ignored, so this can be called with Nothing, as uxgrd_Sorted does. It
    ''' covers rows with a file id and rows without one, and it can be run again safely because
    ''' every cell it touches is overwritten.
    ''' </summary>
    Private Sub PonerIconos(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs)
        Try

            ' Icons are only drawn when the grid has fewer than 200 rows, so a grid of 199 rows
            ' gets icons and one of 200 does not. Above that limit the icon column is hidden and
            ' no cell is changed.
            If uxgrd.Rows.Count < 200 Then
                uxColumnIcono.Visible = True

                Dim DataRow As DataGridViewRow
                For Each DataRow In uxgrd.Rows

                    ' Rows with an IdArchivo value get a file icon and action tooltips. Rows
                    ' without one get the "blanco" image in every action column, a yellow
                    ' MostrarOcultar cell and a CarpetaAmarilla image, with no tooltips.
                    If Not IsNullOrNothing(DataRow.Cells(uxColumnIdArchivo.Name).Value) Then
                        PonerIconoFila(DataRow)

                        DataRow.Cells(uxColumnIcono.Index).ToolTipText = "Mostrar en visualizador"
                        DataRow.Cells(uxColumnAbrir.Index).ToolTipText = "Abrir"
                        DataRow.Cells(uxColumnDescargar.Index).ToolTipText = "Descargar"
                        DataRow.Cells(uxColumnImprimir.Index).ToolTipText = "Imprimir"
                        DataRow.Cells(uxColumnVerVersiones.Index).ToolTipText = "Ver versiones"
                        DataRow.Cells(uxColumnEnviarCorreo.Index).ToolTipText = "Enviar correo"
                    Else
                        DataRow.Cells(uxColumnIcono.Index).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("blanco", String.Empty))), Bitmap)
                        DataRow.Cells(uxColumnDescargar.Index).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("blanco", String.Empty))), Bitmap)
                        DataRow.Cells(uxColumnAbrir.Index).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("blanco", String.Empty))), Bitmap)
                        DataRow.Cells(uxColumnImprimir.Index).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("blanco", String.Empty))), Bitmap)
                        DataRow.Cells(uxColumnEnviarCorreo.Index).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("blanco", String.Empty))), Bitmap)
                        DataRow.Cells(uxColumnVerVersiones.Index).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("blanco", String.Empty))), Bitmap)
                        DataRow.Cells(uxColumnMostrarOcultar.Name).Style.BackColor = Color.Yellow
                        ' ModoTactil chooses between the plain CarpetaAmarilla resource and its
                        ' 16-suffixed variant, the same split PonerIconoFila uses for file icons.
                        If ModoTactil Then
                            DataRow.Cells(uxColumnDibujoCarpeta.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("CarpetaAmarilla", String.Empty))), Bitmap)
                        Else
                            DataRow.Cells(uxColumnDibujoCarpeta.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("CarpetaAmarilla16", String.Empty))), Bitmap)
                        End If
                    End If


                Next
            Else
                uxColumnIcono.Visible = False
            End If

        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me, True, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Works like PonerIconos for the details grid, with the same 200-row limit. It handles each
    ''' row itself and always uses the 16-suffixed resources, whatever ModoTactil is.
    ''' </summary>
    Private Sub PonerIconosDetalles(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs)
        Try


            If uxgrdDetalles.Rows.Count < 200 Then
                uxColumnIcono2.Visible = True
                Dim DataRow As DataGridViewRow
                For Each DataRow In uxgrdDetalles.Rows
                    ' A missing ModoTrabajo counts as 1, so such a row goes down the extension
                    ' path. Only the value 3 gets the CarpetaAmarilla16 image. A value that CInt
                    ' cannot convert throws, and the catch below ends the whole loop.
                    If CInt(IsNullOrNothing(DataRow.Cells(uxColumnModoTrabajo2.Name).Value, 1)) = 3 Then
                        DataRow.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("CarpetaAmarilla16", String.Empty))), Bitmap)
                    Else
                        ' The extension is lowercased, so "Informe.PDF" gives "pdf" and shows
                        ' PDF16. The cases list extensions without a dot, so only a dot-less
                        ' result from ExtraerExtension can match them. Any extension not listed,
                        ' such as "txt", falls to Ayuda16.
                        Dim extension As String = ExtraerExtension(CStr(IsNullOrNothing(DataRow.Cells(uxColumnDocumento2.Name).Value, ""))).ToLower
                        Select Case extension
                            Case "pdf"
                                DataRow.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("PDF16", String.Empty))), Bitmap)
                            Case "doc", "rtf", "docx"
                                DataRow.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Word16", String.Empty))), Bitmap)
                            Case "xls", "xlsx", "xlt"
                                DataRow.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Excel16", String.Empty))), Bitmap)
                            Case "msg"
                                DataRow.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Outlook16", String.Empty))), Bitmap)
                            Case "jpg", "png", "jpeg"
                                DataRow.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Jpg16", String.Empty))), Bitmap)
                            Case Else
                                DataRow.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Ayuda16", String.Empty))), Bitmap)
                        End Select

                    End If

                    ' Unlike the main grid, tooltips are set on every details row, whatever its
                    ' ModoTrabajo value.
                    DataRow.Cells(uxColumnIcono2.Name).ToolTipText = "Icono"
                    DataRow.Cells(uxColumnAbrir2.Name).ToolTipText = "Abrir"
                    DataRow.Cells(uxColumnDescargar2.Name).ToolTipText = "Descargar"
                    DataRow.Cells(uxColumnImprimir2.Name).ToolTipText = "Imprimir"
                    DataRow.Cells(uxColumnEnviarCorreo2.Name).ToolTipText = "Enviar correo"
                Next
            Else
                uxColumnIcono2.Visible = False
            End If

        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me, True, String.Empty)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the icon cell of one main-grid row and touches nothing else in it. The two ModoTactil
    ''' branches match except for the resource set: plain names when ModoTactil is on, 16-suffixed
    ''' names otherwise. A change to the extension list has to be made in both branches and in
    ''' PonerIconosDetalles. Exceptions are logged with ControlErrores.Log, not LogModulo.
    ''' </summary>
    Private Sub PonerIconoFila(ByVal DataRow As DataGridViewRow)
        Try

            If ModoTactil Then

                ' The rule is the same as in PonerIconosDetalles: a null ModoTrabajo counts as 1,
                ' and only 3 picks the folder image.
                If CInt(IsNullOrNothing(DataRow.Cells(uxColumnModoTrabajo.Name).Value, 1)) = 3 Then
                    DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("CarpetaAmarilla", String.Empty))), Bitmap)
                Else
                    ' Lowercasing matches mixed-case names, so "Hoja.XLSX" gives "xlsx" and shows
                    ' the Excel image.
                    Dim extension As String = ExtraerExtension(CStr(IsNullOrNothing(DataRow.Cells(uxColumnDocumento.Name).Value, ""))).ToLower
                    Select Case extension
                        Case "pdf"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("PDF", String.Empty))), Bitmap)
                        Case "doc", "rtf", "docx"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Word", String.Empty))), Bitmap)
                        Case "xls", "xlsx", "xlt"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Excel", String.Empty))), Bitmap)
                        Case "msg"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Outlook", String.Empty))), Bitmap)
                        Case "jpg", "png", "jpeg"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Jpg", String.Empty))), Bitmap)
                        Case Else
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Ayuda", String.Empty))), Bitmap)
                    End Select
                End If

            Else
                If CInt(IsNullOrNothing(DataRow.Cells(uxColumnModoTrabajo.Name).Value, 1)) = 3 Then
                    DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("CarpetaAmarilla16", String.Empty))), Bitmap)
                Else
                    Dim extension As String = ExtraerExtension(CStr(IsNullOrNothing(DataRow.Cells(uxColumnDocumento.Name).Value, ""))).ToLower
                    Select Case extension
                        Case "pdf"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("PDF16", String.Empty))), Bitmap)
                        Case "doc", "rtf", "docx"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Word16", String.Empty))), Bitmap)
                        Case "xls", "xlsx", "xlt"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Excel16", String.Empty))), Bitmap)
                        Case "msg"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Outlook16", String.Empty))), Bitmap)
                        Case "jpg", "png", "jpeg"
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Jpg16", String.Empty))), Bitmap)
                        Case Else
                            DataRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Ayuda16", String.Empty))), Bitmap)
                    End Select

                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Sorting can hide the icon column, or show it again, just as data binding does. Row cells are
    ''' also written again after the new order.
    ''' </summary>
    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted
        PonerIconos(Nothing, Nothing)
    End Sub



    ''' <summary>
    ''' Mouse-down on the action, checkbox and icon columns is left alone by the empty cases. Only
    ''' other cells select rows or start a drag.
    ''' </summary>
    Private Sub uxgrd_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles uxgrd.CellMouseDown
        Try

            Select Case e.ColumnIndex
                Case uxColumnVerVersiones.Index
                Case uxColumnAbrir.Index
                Case uxColumnDescargar.Index
                Case uxColumnImprimir.Index
                Case uxColumnEnviarCorreo.Index
                Case uxColumnCheckBox.Index
                Case uxColumnIcono.Index
                Case Else
                    ' Column -1 is the row-header area. When row is also -1, the press is on the
                    ' top-left corner cell and selects the whole grid. Otherwise it selects just
                    ' that row.
                    If e.ColumnIndex = -1 Then
                        If e.RowIndex = -1 Then
                            uxgrd.SelectAll()
                        Else
                            uxgrd.Rows(e.RowIndex).Selected = True
                        End If
                    Else
                        ' A drag starts only when the grid has rows, the press is on a data row
                        ' rather than the column header, and MostrandoMultiples is set. And
                        ' evaluates all three conditions without stopping early, but each one is
                        ' only read, so nothing changes as a result.
                        If uxgrd.Rows.Count > 0 And e.RowIndex >= 0 And myPropiedadesVisuales.MostrandoMultiples Then
                            ' CogeRegistroActual(uxgrd) supplies the drag data, and the effect
                            ' offered is Copy. DoDragDrop does not return until the drop finishes
                            ' or is cancelled.
                            Me.uxgrd.DoDragDrop(CogeRegistroActual(uxgrd), DragDropEffects.Copy)
                        End If
                    End If
            End Select
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Copy is offered for any data dragged over the main grid, without checking its format. This
    ''' matches the Copy effect that uxgrd_CellMouseDown starts.
    ''' </summary>
    Private Sub uxgrd_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxgrd.DragOver
        e.Effect = DragDropEffects.Copy
    End Sub

End Class
