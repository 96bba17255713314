' Lists image files from a chosen folder or from a scan in a grid with a selection column, and on
' save passes each selected row to myBarCode.GuardarArchivos, optionally moving the files
' afterwards. myDataTable is the shared state: PostInicializacion defines its columns,
' EscanearDirectorio and uxbtnEscanear_Click replace it with a table returned by myBarCode and
' bind it to uxgrd, and GuardarOtrosDatos reads it back. The two option flags start False and
' change only through the configuration form's FinGuardado handler.
Imports BarCodeX
Imports System.IO

Public Class ProcesarImagenesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Passed as the recursion argument to myBarCode.EscanearDirectorio, so a change to it only
    ''' takes effect on the next scan.
    ''' </summary>
    Private bIncluirSubdirectorios As Boolean = False
    ''' <summary>
    ''' Read only by GuardarOtrosDatos to decide whether the move pass runs.
    ''' </summary>
    Private bMoverArchivosAlFinalizar As Boolean = False

    ''' <summary>
    ''' Declared WithEvents so FinGuardado can be handled; each click of uxbtnConfiguracion assigns
    ''' a new instance, and the handler then follows that latest form.
    ''' </summary>
    Private WithEvents myRegistroDocumentacionArchivosConfiguracionModiForm As ProcesarImagenesConfiguracionModiForm

    Private myBarCode As New BarCode

    ''' <summary>
    ''' Initial folder, copied into uxtxtDirectorioOrigen in PostInicializacion before the first
    ''' scan.
    ''' </summary>
    Property Carpeta As String = ""
    ''' <summary>
    ''' Passed unchanged to both scan methods of myBarCode.
    ''' </summary>
    Property EtiquetasCogerCodigoBarrasAnterior As Boolean = False

    Public Overrides Sub PreInicializacion()
        MyBase.PreInicializacion()
    End Sub

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
        Me.uxtxtDirectorioOrigen.Valor = Carpeta

        '=======================================
        'Definir las columnas del datatable 
        myDataTable.Columns.Add(New DataColumn("Seleccionar", GetType(Int32)))
        myDataTable.Columns.Add(New DataColumn("RutaCompleta", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("Carpeta", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("Imagen", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("Registro", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("IdTipoPropietario", GetType(Int32)))
        myDataTable.Columns.Add(New DataColumn("IdRegistro", GetType(Int32)))
        myDataTable.Columns.Add(New DataColumn("CodigoBarras", GetType(String)))
        '=======================================

        EscanearDirectorio()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Return True
        Catch ex As Exception
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Dim dr As DataRow

        ' Every selected row is saved in this first pass before any file is moved, so
        ' GuardarArchivos still finds each file at its RutaCompleta.
        For Each dr In myDataTable.Rows
            If CInt(dr("Seleccionar")) = 1 Then
                myBarCode.GuardarArchivos(CStr(dr("RutaCompleta")), CStr(dr("Imagen")), CInt(dr("IdTipoPropietario")), CInt(dr("IdRegistro")))
            End If
        Next dr

        If bMoverArchivosAlFinalizar Then
            For Each dr In myDataTable.Rows
                If CInt(dr("Seleccionar")) = 1 Then
                    ' The Procesados folder is created only when at least one selected row reaches
                    ' this point.
                    If Not Directory.Exists(Me.uxtxtDirectorioOrigen.Valor & "\Procesados") Then
                        Directory.CreateDirectory(Me.uxtxtDirectorioOrigen.Valor & "\Procesados")
                    End If
                    If File.Exists(CStr(dr("RutaCompleta"))) AndAlso Not File.Exists(Me.uxtxtDirectorioOrigen.Valor & "\Procesados\" & CStr(dr("Imagen"))) Then
                        ' The destination is a single Procesados folder under the chosen folder,
                        ' keyed by Imagen, even for files found in subfolders. A file is left in
                        ' place if a file with that name already exists there.
                        File.Move(CStr(dr("RutaCompleta")), Me.uxtxtDirectorioOrigen.Valor & "\Procesados\" & CStr(dr("Imagen")))
                    End If
                End If
            Next dr
        End If
    End Sub

    Private Sub uxgrd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        ' Only the selection column toggles: a cell holding 1 becomes 0, and any other value that
        ' converts to an integer becomes 1.
        If e.ColumnIndex = uxColumnSeleccionar.Index Then
            If CInt(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = 1 Then
                uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
            Else
                uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 1
            End If
        End If
    End Sub

    Private Sub uxbtnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnExaminar.Click
        Try
            Dim Dialog As New FolderBrowserDialog
            Dialog.SelectedPath = "C:\Program Files (x86)\Dynamsoft\Barcode Reader 2.0 Trial\Images"

            ' Cancelling keeps the current folder and grid as they were.
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Me.uxtxtDirectorioOrigen.Valor = Dialog.SelectedPath

            EscanearDirectorio()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub EscanearDirectorio()
        ' An empty folder path skips the scan and leaves the current rows in place.
        If Me.uxtxtDirectorioOrigen.Valor = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try
            ' There is no Catch here, so failures from myBarCode reach the caller, while Finally
            ' still restores the cursor.
            myDataTable.Rows.Clear()
            myDataTable = myBarCode.EscanearDirectorio(Me.uxtxtDirectorioOrigen.Valor, bIncluirSubdirectorios, "", EtiquetasCogerCodigoBarrasAnterior)
            Recursos.Comun.ControlUX.CargaGrid(myDataTable, uxgrd)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Rescans with the current bIncluirSubdirectorios value, which this method itself leaves
    ''' unchanged.
    ''' </summary>
    Private Sub uxchkIncluirSubdirectorios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EscanearDirectorio()
    End Sub

    Private Sub uxRadioEscanear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxRadioDirectorio.CheckedChanged, uxRadioEscanear.CheckedChanged
        ' Directory mode enables folder entry, browsing and configuration, and scan mode enables
        ' only the scan button. Both radios share this handler, so either change sets every
        ' control.
        Me.uxtxtDirectorioOrigen.Enabled = Me.uxRadioDirectorio.Checked
        Me.uxbtnExaminar.Enabled = Me.uxRadioDirectorio.Checked
        Me.uxbtnConfiguracion.Enabled = Me.uxRadioDirectorio.Checked

        Me.uxbtnEscanear.Enabled = Me.uxRadioEscanear.Checked
    End Sub

    Private Sub uxbtnEscanear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEscanear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            myDataTable.Rows.Clear()
            ' The scanned rows replace the folder rows, but the move pass in GuardarOtrosDatos
            ' still builds Procesados under uxtxtDirectorioOrigen.
            myDataTable = myBarCode.Escanear(EtiquetasCogerCodigoBarrasAnterior)
            Recursos.Comun.ControlUX.CargaGrid(myDataTable, uxgrd)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uxbtnConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnConfiguracion.Click
        ' The current flags are copied into the new form, so it opens showing the options in use.
        myRegistroDocumentacionArchivosConfiguracionModiForm = New ProcesarImagenesConfiguracionModiForm
        myRegistroDocumentacionArchivosConfiguracionModiForm.MoverArchivosAlFinalizar = bMoverArchivosAlFinalizar
        myRegistroDocumentacionArchivosConfiguracionModiForm.IncluirSubdirectorios = bIncluirSubdirectorios
        myRegistroDocumentacionArchivosConfiguracionModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
        myRegistroDocumentacionArchivosConfiguracionModiForm.Show()
    End Sub

    Private Sub RegistroDocumentacionArchivosModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myRegistroDocumentacionArchivosConfiguracionModiForm.FinGuardado
        ' Rescans only when the subdirectory option actually changed, for example from False to
        ' True. The move flag is copied without a rescan because it matters only at save time.
        If bIncluirSubdirectorios <> myRegistroDocumentacionArchivosConfiguracionModiForm.IncluirSubdirectorios Then
            bIncluirSubdirectorios = myRegistroDocumentacionArchivosConfiguracionModiForm.IncluirSubdirectorios
            EscanearDirectorio()
        End If
        bMoverArchivosAlFinalizar = myRegistroDocumentacionArchivosConfiguracionModiForm.MoverArchivosAlFinalizar
    End Sub
End Class
