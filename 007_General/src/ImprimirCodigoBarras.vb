Imports System.IO
Imports Microsoft.VisualBasic
Imports Recursos
Public Class ImprimirCodigoBarras
    Inherits Comun.ControlUX.GalvaraForm

#Region "Declaraciones"

    ''' <summary>
    ''' Holds report data for this form; no shown code reads or assigns it.
    ''' </summary>
    Private myDataTableInformes As DataTable
    Private iIdOrigenImpresion As Integer = 180
    ''' <summary>
    ''' Set by DescargarInforme to the full temp path of the downloaded report file, as the Informes
    ''' subfolder of the temp folder plus the report's file name.
    ''' </summary>
    Private sRuta As String
    ''' <summary>
    ''' True only while GenerarCodigoBarras is running the print handler; it is reset to False as
    ''' soon as that call returns.
    ''' </summary>
    Private bAutomatico As Boolean = False
#End Region

#Region "Propiedades"

    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Comma-separated owner ids. Empty entries are dropped when split, and each remaining id
    ''' produces one barcode lookup. If it is Nothing, the Split call throws, and the print
    ''' handler's Catch logs the error.
    ''' </summary>
    Private _CadenaIdsPropietarios As String
    Public Property CadenaIdsPropietarios() As String
        Get
            Return _CadenaIdsPropietarios
        End Get
        Set(ByVal value As String)
            _CadenaIdsPropietarios = value
        End Set
    End Property

    ''' <summary>
    ''' Only passed on to InformesImpresion2Form when printing; this form does not read it itself.
    ''' </summary>
    Private _DataGridView As Windows.Forms.DataGridView
    Public Property DataGridView() As Windows.Forms.DataGridView
        Get
            Return _DataGridView
        End Get
        Set(ByVal value As Windows.Forms.DataGridView)
            _DataGridView = value
        End Set
    End Property

    ''' <summary>
    ''' Passed to the report as both CampoValorId and CampoIdentificador.
    ''' </summary>
    Private _CampoValorId As String
    Public Property CampoValorId() As String
        Get
            Return _CampoValorId
        End Get
        Set(ByVal value As String)
            _CampoValorId = value
        End Set
    End Property

    ''' <summary>
    ''' '#'-separated descriptions matched to the ids by position. An id with no description at its
    ''' index gets an empty string.
    ''' </summary>
    Private _CadenaDescripcion As String
    Public Property CadenaDescripcion() As String
        Get
            Return _CadenaDescripcion
        End Get
        Set(ByVal value As String)
            _CadenaDescripcion = value
        End Set
    End Property

#End Region

#Region "Eventos Formulario"

#Region "Load"

    ''' <summary>
    ''' If loading the icons fails, the error is logged and the form still opens.
    ''' </summary>
    Private Sub ImprimirCodigoBarras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Comun.ControlUX.CargaIconos(Me)
        Catch ex As Exception
            Comun.ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

#End Region

#Region "Botones"

#Region "Imprimir"

    ''' <summary>
    ''' Builds one label table from blank labels plus barcode lookups, then opens the report viewer.
    ''' Example: 2 blank labels and ids "5,7", where each lookup returns one row with
    ''' CantidadEtiquetas 3, give 2 + 3 + 3 = 8 label rows.
    ''' </summary>
    Private Sub uxbtnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnImprimir.Click
        Dim myBarCode As New BarCode
        Dim drNueva As DataRow
        Dim myDataSet As New DataSet
        Dim dtEtiquetas As New DataTable
        Dim dt As DataTable
        Dim myInformesImpresion2Form As New InformesImpresion2Form
        Try

            ' Columns added by name only have the String type, so every value is stored as text or
            ' DBNull.
            dtEtiquetas.Columns.Add("IdAlbaranProveedorLinea")
            dtEtiquetas.Columns.Add("IdAlbaranProveedor")
            dtEtiquetas.Columns.Add("IdArticuloProveedor")
            dtEtiquetas.Columns.Add("Cantidad")
            dtEtiquetas.Columns.Add("Precio")
            dtEtiquetas.Columns.Add("FactorConversion")
            dtEtiquetas.Columns.Add("UnidadMedida")
            dtEtiquetas.Columns.Add("CantidadEtiquetas")
            dtEtiquetas.Columns.Add("Atributos")
            dtEtiquetas.Columns.Add("Lote")
            dtEtiquetas.Columns.Add("CodigoDescripcion")
            dtEtiquetas.Columns.Add("CodigoDescripcionArticulo")
            dtEtiquetas.Columns.Add("CodigoBarrasPropio")
            dtEtiquetas.Columns.Add("LoteNumSerie")
            dtEtiquetas.Columns.Add("PrecioVenta")
            dtEtiquetas.Columns.Add("Familia")
            dtEtiquetas.Columns.Add("IdArticulo")
            ' dt starts with the same schema but no rows. Merge fills it, and any extra columns
            ' returned by a lookup are added to dt as well.
            dt = dtEtiquetas.Clone

            ' Blank labels go in first, so they come before the real labels in the table. When
            ' Valor is 0, none are added.
            Dim I As Integer = 0
            While I < uxnudCantidadEtiquetasBlanco.Valor
                drNueva = dtEtiquetas.NewRow
                drNueva("CodigoBarrasPropio") = String.Empty
                drNueva("CodigoDescripcionArticulo") = String.Empty
                drNueva("FactorConversion") = DBNull.Value
                drNueva("Precio") = DBNull.Value
                drNueva("Lote") = String.Empty
                drNueva("idAlbaranProveedorLinea") = DBNull.Value
                drNueva("idAlbaranProveedor") = DBNull.Value
                drNueva("Atributos") = String.Empty
                drNueva("LoteNumSerie") = String.Empty
                drNueva("PrecioVenta") = DBNull.Value
                drNueva("Familia") = String.Empty
                drNueva("IdArticulo") = DBNull.Value
                dtEtiquetas.Rows.Add(drNueva)
                I += 1
            End While
            Dim aIds() As String = CadenaIdsPropietarios.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)


            Dim aDescripciones() As String = CadenaDescripcion.Split(New Char() {"#"c}, StringSplitOptions.RemoveEmptyEntries)

            Dim sCadenaId As String
            For I = 0 To aIds.Length - 1
                ' Builds the lookup key as "#type#id#"; for example, type 3 and id 15 give
                ' "#3#15#".
                sCadenaId = "#" & IdTipoPropietario & "#" & aIds(I) & "#"
                ' The same uxnudCantidad value is passed for every id. Only the description is
                ' chosen by the id's position.
                dt.Merge(myBarCode.DevuelveDataTableCodigoBarras(sCadenaId, CInt(uxnudCantidad.Valor), If(aDescripciones.Length > I, aDescripciones(I), "")))
            Next


            ' Each lookup row is repeated CantidadEtiquetas times. A DBNull or non-numeric count
            ' makes CInt throw, which sends control to the Catch. CodigoDescripcion is copied into
            ' CodigoDescripcionArticulo, and PrecioVenta is always left null.
            For Each dr As DataRow In dt.Rows
                Dim J As Integer = 0
                While J < CInt(dr("CantidadEtiquetas"))
                    drNueva = dtEtiquetas.NewRow
                    drNueva("CodigoBarrasPropio") = dr("CodigoBarrasPropio")
                    drNueva("CodigoDescripcionArticulo") = dr("CodigoDescripcion")
                    drNueva("FactorConversion") = dr("FactorConversion")
                    drNueva("Precio") = dr("Precio")
                    drNueva("Lote") = dr("Lote")
                    drNueva("IdAlbaranProveedorLinea") = dr("idAlbaranProveedorLinea")
                    drNueva("IdAlbaranProveedor") = dr("idAlbaranProveedor")
                    drNueva("Atributos") = dr("Atributos")
                    drNueva("LoteNumSerie") = dr("LoteNumSerie")
                    drNueva("PrecioVenta") = DBNull.Value
                    drNueva("Familia") = dr("Familia")
                    drNueva("IdArticulo") = dr("IdArticulo")
                    dtEtiquetas.Rows.Add(drNueva)
                    J += 1
                End While
            Next
            myDataSet.Tables.Add(dtEtiquetas)

            ' The table is renamed after it is added, so the dataset given to the report exposes
            ' it as DataTableEtiquetas.
            myDataSet.Tables.Item(0).TableName = "DataTableEtiquetas"
            Dim myImpresionInformes As New ImpresionInformes

            myInformesImpresion2Form.ImpresionInformes = myImpresionInformes
            myInformesImpresion2Form.ImpresionInformes.IdOrigenImpresion = 41
            ' The report origin gets an independent copy of the lookup rows, one per lookup
            ' result, not the expanded label rows.
            myInformesImpresion2Form.ImpresionInformes.DataTableElementosOrigen = dt.Copy
            myInformesImpresion2Form.DataGridView = Me.DataGridView
            myInformesImpresion2Form.ImpresionInformes.CampoValorId = Me.CampoValorId
            myInformesImpresion2Form.ImpresionInformes.CampoIdentificador = Me.CampoValorId
            myInformesImpresion2Form.ImpresionInformes.DataSet = myDataSet
            Dim bPlantillaPrede As Boolean = False
            Dim myFrm As New InformesImpresionBasicoForm

            myFrm.myInformesImpresion2Form = myInformesImpresion2Form

            ' The viewer opens non-modally as an MDI child of the main form, so this handler
            ' returns right away.
            myFrm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myFrm.Show()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the print path without a button click. The handler does not use its sender or e
    ''' arguments, so passing Nothing is accepted.
    ''' </summary>
    Sub GenerarCodigoBarras()
        bAutomatico = True
        uxbtnImprimir_Click(Nothing, Nothing)
        bAutomatico = False
    End Sub

#End Region

#Region "Salir"

    Private Sub uxbtnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Close()
    End Sub

#End Region

#End Region

    Private Sub ImprimirCodigoBarras_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
    End Sub

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Gets the report list as XML from the report service and takes the binary from the first
    ''' Informes row. It then writes that binary into the temp Informes folder, either directly at
    ''' sRuta or as an executable that is run to completion and then deleted.
    ''' </summary>
    Private Sub DescargarInforme()
        Dim myGalvaraInformesSrv As New GalvaraInformes.GalvaraInformesSrv
        Try
            Dim myDataSet As DataSet
            myDataSet = New DataSet
            Dim myStringReader As New StringReader(myGalvaraInformesSrv.ObtenerInformesTodo(4061, 180, Declaraciones.GLOBAL_IdAplicacionDistribucion, 0))
            myDataSet.ReadXml(myStringReader)
            If myDataSet Is Nothing Then
                MsgBox("No se ha cargado correctamente los datos del informe.", MsgBoxStyle.Exclamation, "Actualizar")
            End If
            ' Only the first row is used. If the table has no rows, an exception is thrown and the
            ' Catch logs it.
            Dim sNombreInforme As String = Path.GetFileName(CStr(myDataSet.Tables("Informes").Rows(0).Item("Nombre")))
            If Not My.Computer.FileSystem.FileExists(Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes") Then
                My.Computer.FileSystem.CreateDirectory(Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes")
            End If
            sRuta = Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes\" & sNombreInforme
            ' A report file that is still in use is left as it is, and the method exits without
            ' downloading.
            If File.Exists(sRuta) Then
                If Comun.WindowsAPI.ArchivoEnUso(sRuta) Then
                    Exit Sub
                End If
            End If
            If File.Exists(sRuta) Then
                ' The old file is deleted before the null check below, so a missing report leaves
                ' no file at sRuta.
                File.Delete(sRuta)
            End If
            If myDataSet.Tables("Informes").Rows(0).Item("Informe") Is DBNull.Value Then
                MsgBox("No existe el informe " & sNombreInforme & ".", MsgBoxStyle.Information, "Visualizar")
                Exit Sub
            End If
            If CInt(myDataSet.Tables("Informes").Rows(0).Item("Comprimido")) = 1 Then
                ' Replaces everything after the last dot with "exe"; for example, "Etiq.rpt"
                ' becomes "Etiq.exe" because InStrRev returns 5 and Substring(0, 5) is "Etiq.".
                Dim sRutaExe As String = Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes\" & sNombreInforme.Substring(0, InStrRev(sNombreInforme, ".")) & "exe"
                Comun.Datos.ConvertirBinarioEnArchivo(sRutaExe, myDataSet.Tables("Informes").Rows(0).Item("Informe"))
                Using myProceso As New Process
                    myProceso.StartInfo.FileName = sRutaExe
                    myProceso.Start()
                    ' The method waits for the executable to finish so it can be deleted
                    ' afterwards.
                    myProceso.WaitForExit()
                    If Not myProceso.HasExited Then
                        myProceso.Kill()
                    End If
                End Using
                My.Computer.FileSystem.DeleteFile(sRutaExe)
            Else
                ' Uncompressed reports are written straight to sRuta.
                Comun.Datos.ConvertirBinarioEnArchivo(sRuta, myDataSet.Tables("Informes").Rows(0).Item("Informe"))
            End If
        Catch ex As Exception
            Comun.ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

#End Region

End Class
