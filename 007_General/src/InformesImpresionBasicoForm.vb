' Presents a simplified report window that drives a companion InformesImpresion2Form. On load it
' runs that form's loading with update checks off and own reports merged in, then copies its
' report table into uxgrdInformes. View, print, PDF and e-mail actions go to the companion after
' CambiaSeleccion has marked which rows to print, while refresh and default toggles call it
' directly. Rows flagged as own reports (InformePropio = 1) are opened instead by
' VisualizarInformesPropios in viewer forms created by reflection. A per-report printer is picked
' through a combo laid over the Impresora cell and saved by GuardarImpresoras to
' ImpresorasInformes.xml, which Load reads back; double-clicking the configuration cell opens a
' configuration form named in the row.
Imports Recursos

Public Class InformesImpresionBasicoForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    ''' <summary>
    ''' Report row last opened in a configuration form; each .rpx double-click overwrites it and a
    ''' closing designer reassigns it from myDiccionarioInformesEditados, so it only reflects the
    ''' last one touched.
    ''' </summary>
    Private myDataRowInformeEditado As DataRow
    ''' <summary>
    ''' Maps each open designer form, the FormClosed sender, to the report row it was opened with,
    ''' so several designers can be open at once and each saves against its own IdInforme.
    ''' </summary>
    Private myDiccionarioInformesEditados As New Dictionary(Of Object, DataRow)
    ''' <summary>
    ''' Saved printer per report, one table with IdInforme and Impresora columns; Load leaves it
    ''' either read from XML or built empty.
    ''' </summary>
    Private myDataSetImpresoras As DataSet
    ''' <summary>
    ''' Saved printers are copied into the report table only while this is still True, which is the
    ''' first Shown pass.
    ''' </summary>
    Private bCargando As Boolean = True                                 'Nos sirve para controlar la carga de datos en el grid
    ''' <summary>
    ''' Own-report rows taken out of the selection by CambiaSeleccion; it stays Nothing until that
    ''' method first runs, and VisualizarInformesPropios reads it.
    ''' </summary>
    Private myListaInformesPropios As List(Of DataRow)
    ''' <summary>
    ''' Viewer forms opened by VisualizarInformesPropios, disposed at the start of its next run.
    ''' </summary>
    Private myColeccionVisores As New List(Of Form)

    ' Delegados 
    Delegate Sub MostrarBotonActualizacionesCallBack(ByVal bActualizar As Boolean)

#Region "Propiedades"

    Private _myInformesImpresion2Form As InformesImpresion2Form

    ''' <summary>
    ''' Companion form that does the real loading, printing and exporting; it must be assigned
    ''' before this form loads, since Load calls into it straight away.
    ''' </summary>
    Property myInformesImpresion2Form() As InformesImpresion2Form
        Get
            Return _myInformesImpresion2Form
        End Get
        Set(ByVal value As InformesImpresion2Form)
            _myInformesImpresion2Form = value
        End Set
    End Property

#End Region

    Private Sub InformesImpresionBasicoForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            myColeccionVisores = New List(Of Form)

            Comun.ControlUX.CargaIconos(Me)

            '@15/12/2009 - Este código se ejecuta aquí, en vez de dejarlo en InformesImpresion_Load
            myInformesImpresion2Form.NoComprobarActualizaciones = True
            myInformesImpresion2Form.CombinarConInformesPropios = True
            ' Both flags are set before the companion's load handler is called directly, so it
            ' loads with its own update check off (this form checks from Shown) and with own
            ' reports combined into its list.
            myInformesImpresion2Form.InformesImpresion_Load(Nothing, Nothing)

            With myInformesImpresion2Form.myImpresionInformes
                ' Copies the companion's report table into this form's grid, which the user then
                ' works with instead of the companion's.
                Comun.ControlUX.CargaGrid(.DataTableInformes, Me.uxgrdInformes)
            End With

            Me.uxPictureboxIcono.Image = CType(Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(Comun.Datos.IsNullOrNothing("Hoja", String.Empty))), Bitmap)

            myDataSetImpresoras = New DataSet

            Try
                ' Looks first in the parent of the all-users application data folder, then in
                ' GLOBAL_Ruta. Mid up to the position InStrRev returns keeps the path through its
                ' last backslash: for C:\Datos\App, InStrRev gives 9 and the prefix is C:\Datos\.
                If Dir(Mid(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, 1, CInt(InStrRev(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "\").ToString)) & "\ImpresorasInformes.xml") <> String.Empty Then
                    myDataSetImpresoras.ReadXml(Mid(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, 1, CInt(InStrRev(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "\").ToString)) & "\ImpresorasInformes.xml")
                ElseIf Dir(Declaraciones.GLOBAL_Ruta & "\ImpresorasInformes.xml") <> String.Empty Then
                    myDataSetImpresoras.ReadXml(Declaraciones.GLOBAL_Ruta & "\ImpresorasInformes.xml")
                End If

                ' These assignments copy row 0 of the first table into row 0 of
                ' ImpresorasInformes; they throw when no file was read, the table is missing or it
                ' has no rows, which sends control to the Catch and on to the empty table built
                ' below.
                myDataSetImpresoras.Tables("ImpresorasInformes").Rows(0)("IdInforme") = myDataSetImpresoras.Tables(0).Rows(0)("IdInforme")
                myDataSetImpresoras.Tables("ImpresorasInformes").Rows(0)("Impresora") = myDataSetImpresoras.Tables(0).Rows(0)("Impresora")

            Catch ex As Exception
                ' A Nothing data set marks that nothing usable was read.
                myDataSetImpresoras = Nothing
            End Try

            ' Builds an empty table with the same two columns, IdInforme as Int32 and Impresora as
            ' String, so GuardarImpresoras and Shown can address Tables(0) without a loaded file.
            If Comun.Datos.IsNullOrNothing(myDataSetImpresoras) Then
                Dim myDataTableImpresoras As New DataTable("ImpresorasInformes")
                Dim myDataColumn As DataColumn

                myDataColumn = New DataColumn
                myDataColumn.ColumnName = "IdInforme"
                myDataColumn.DataType = System.Type.GetType("System.Int32")
                myDataTableImpresoras.Columns.Add(myDataColumn)

                myDataColumn = New DataColumn
                myDataColumn.ColumnName = "Impresora"
                myDataColumn.DataType = System.Type.GetType("System.String")
                myDataTableImpresoras.Columns.Add(myDataColumn)

                myDataSetImpresoras = New DataSet
                myDataSetImpresoras.Tables.Add(myDataTableImpresoras)
            End If

            'Deshabilita los botones si no hay informes
            If Me.myInformesImpresion2Form.uxgrdElementosOrigen.Rows.Count = 0 OrElse Me.uxgrdInformes.Rows.Count = 0 Then
                ' Load only disables; CellClick or uxbtnActualizar_Click enable the buttons later.
                ' These four need both source elements in the companion and at least one report.
                Me.uxbtnVisualizar.Enabled = False
                Me.uxbtnImprimir.Enabled = False
                Me.uxbtnGuardar.Enabled = False
                Me.uxbtnEnviarEmail.Enabled = False
            End If
            ' Toggling the default needs a report row even when there are no source elements.
            If Me.uxgrdInformes.Rows.Count = 0 Then
                Me.uxbtnPonerPredeterminado.Enabled = False
            End If

            For Each uxrowTemporal As DataGridViewRow In Me.uxgrdInformes.Rows
                If uxrowTemporal.Selected Then

                End If
            Next

            ' Two fixed entries come before the installed printer names; whichever text is picked
            ' is stored as is in the Impresora column.
            uxcmbImpresoras.Items.Add("Predeterminada")
            uxcmbImpresoras.Items.Add("Sin Asignar")

            ' InstalledPrinters lists the printer names known at load time; printers added later
            ' appear only after the form is reopened.
            For Each impresora As String In Drawing.Printing.PrinterSettings.InstalledPrinters
                uxcmbImpresoras.Items.Add(impresora)
            Next

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub


    Private Sub InformesImpresionBasicoForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' The update check runs on a separate thread so it does not hold up the first paint;
            ' its result reaches the UI through MostrarBotonActualizaciones, which marshals back
            ' with Invoke.
            Dim myThread As New System.Threading.Thread(AddressOf ComprobarActualizaciones)
            myThread.Start()

            ' A single report is selected outright; otherwise the selection becomes exactly the
            ' rows whose Predeterminado cell is 1, clearing the rest. A value CInt cannot convert
            ' throws, skips the rest of this handler and leaves bCargando True.
            If Me.uxgrdInformes.RowCount = 1 Then
                Me.uxgrdInformes.Rows(0).Selected = True
            Else
                For Each uxrowTemporal As DataGridViewRow In Me.uxgrdInformes.Rows
                    If CInt(uxrowTemporal.Cells(uxColumnPredeterminado.Name).Value) = 1 Then
                        uxrowTemporal.Selected = True
                    Else
                        uxrowTemporal.Selected = False
                    End If
                Next
            End If

            ' On the first pass each report with an IdInforme starts at "Predeterminada" and takes
            ' the printer of the first matching saved row; for example IdInforme 7 with a saved
            ' row 7 → "Printer A" ends up as "Printer A". The rows changed are those of the
            ' companion grid's table.
            If bCargando Then
                'Cargo la impresora de la base de datos (si la hay) 19/09/2009
                For Each myDataRowTemp As DataRow In CType(Me.myInformesImpresion2Form.uxgrdInformes.DataSource, DataTable).Rows
                    If Not Recursos.Comun.Datos.IsNullOrNothing(myDataRowTemp.Item(Me.uxColumnIdInforme.DataPropertyName)) Then
                        myDataRowTemp.Item(Me.uxColumnImpresora.DataPropertyName) = "Predeterminada"
                        For Each myDataRowTemp2 As DataRow In myDataSetImpresoras.Tables(0).Rows
                            ' CInt on both sides lets the match work whether IdInforme came back
                            ' from ReadXml as text or was created as Int32.
                            If CInt(myDataRowTemp2.Item("IdInforme")) = CInt(myDataRowTemp.Item(Me.uxColumnIdInforme.DataPropertyName)) Then
                                myDataRowTemp.Item(Me.uxColumnImpresora.DataPropertyName) = CStr(myDataRowTemp2.Item("Impresora"))
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

            ' Saving right away gives every report with an IdInforme a row in the file, including
            ' ones not yet there.
            GuardarImpresoras()                                 'Guardo las impresoras de los informes

            PintaGrid()                         'Pintamos el grid de otro color los informes sin id informe

            ' Cleared only when everything above succeeded.
            bCargando = False
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub



    Private Sub uxbtnActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnActualizar.Click
        Try
            ' The companion reloads first; its grid's table is then copied here so this grid shows
            ' the refreshed data.
            myInformesImpresion2Form.uxbtnActualizar_Click(Nothing, Nothing)
            With myInformesImpresion2Form
                Comun.ControlUX.CargaGrid(CType(.uxgrdInformes.DataSource, DataTable), Me.uxgrdInformes)
            End With

            'Deshabilita los botones si no hay informes
            If Me.myInformesImpresion2Form.uxgrdElementosOrigen.Rows.Count = 0 OrElse Me.uxgrdInformes.Rows.Count = 0 Then
                ' Unlike Load, refresh sets the buttons both ways, so they come back once reports
                ' and source elements exist again.
                Me.uxbtnVisualizar.Enabled = False
                Me.uxbtnImprimir.Enabled = False
                Me.uxbtnGuardar.Enabled = False
                Me.uxbtnEnviarEmail.Enabled = False
            Else
                Me.uxbtnVisualizar.Enabled = True
                Me.uxbtnImprimir.Enabled = True
                Me.uxbtnGuardar.Enabled = True
                Me.uxbtnEnviarEmail.Enabled = True
            End If
            If Me.uxgrdInformes.Rows.Count = 0 Then
                Me.uxbtnPonerPredeterminado.Enabled = False
            Else
                Me.uxbtnPonerPredeterminado.Enabled = True
            End If

            ' Rows without IdInforme are greyed again after the reload.
            Me.PintaGrid()

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnVisualizar.Click
        Try
            ' CambiaSeleccion must run first: it fills myListaInformesPropios for
            ' VisualizarInformesPropios and leaves only the other reports selected and marked
            ' Imprimir = "Sí" for the companion.
            CambiaSeleccion()
            VisualizarInformesPropios()
            myInformesImpresion2Form.uxbtnVisualizar_Click(Nothing, Nothing)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub


    Private Sub uxbtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnImprimir.Click
        Try
            CambiaSeleccion()

            ' A non-empty Impresora cell on the current row sends the job to that name, the fixed
            ' texts such as "Predeterminada" included; an empty or null cell falls back to the
            ' companion's normal print. Only the current row's printer is used, even with several
            ' rows selected.
            If CStr(Comun.Datos.IsNullOrNothing(uxgrdInformes.CurrentRow.Cells(uxColumnImpresora.Name).Value, "").ToString) <> String.Empty Then
                myInformesImpresion2Form.ImprimirConImpresora(uxgrdInformes.CurrentRow.Cells(uxColumnImpresora.Name).Value.ToString)
            Else
                myInformesImpresion2Form.uxbtnImprimir_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Try
            CambiaSeleccion()
            ' The Guardar button maps to the companion's PDF generation.
            myInformesImpresion2Form.uxbtnGenerarPDF_Click(Nothing, Nothing)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEnviarEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEnviarEmail.Click
        Try
            CambiaSeleccion()
            myInformesImpresion2Form.uxbtnEnviarEmail_Click(Nothing, Nothing)
            ' Rows without IdInforme are greyed again after sending.
            PintaGrid()

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Try
            Me.Close()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnConfiguracion.Click
        Try

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnPonerPredeterminado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnPonerPredeterminado.Click
        Try
            ' Mirrors the current cell into the companion's grid at the same row index, so both
            ' grids must list reports in the same order; a column right of
            ' uxColumnPredeterminadoTexto is mapped to that column.
            If uxgrdInformes.CurrentCell.ColumnIndex > Me.uxColumnPredeterminadoTexto.Index Then
                myInformesImpresion2Form.uxgrdInformes.CurrentCell = myInformesImpresion2Form.uxgrdInformes.Rows(uxgrdInformes.CurrentCell.RowIndex).Cells(uxColumnPredeterminadoTexto.Index)
            Else
                myInformesImpresion2Form.uxgrdInformes.CurrentCell = myInformesImpresion2Form.uxgrdInformes.Rows(uxgrdInformes.CurrentCell.RowIndex).Cells(uxgrdInformes.CurrentCell.ColumnIndex)
            End If

            ' A Predeterminado value of 1 clears the default; any other value sets it.
            If CInt(uxgrdInformes.Rows(Me.uxgrdInformes.CurrentRow.Index).Cells("uxColumnPredeterminado").Value) = 1 Then
                myInformesImpresion2Form.PonerPredeterminadoNo(Nothing, Nothing)
            Else
                myInformesImpresion2Form.PonerPredeterminado(Nothing, Nothing)
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdInformes_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdInformes.CellDoubleClick
        Try
            ' Header clicks have RowIndex -1 and are ignored.
            If e.RowIndex < 0 Then Exit Sub

            ' Same mirroring as uxbtnPonerPredeterminado_Click, with the column test on the
            ' clicked column while the row still comes from CurrentCell.
            If e.ColumnIndex > Me.uxColumnPredeterminadoTexto.Index Then
                myInformesImpresion2Form.uxgrdInformes.CurrentCell = myInformesImpresion2Form.uxgrdInformes.Rows(uxgrdInformes.CurrentCell.RowIndex).Cells(uxColumnPredeterminadoTexto.Index)
            Else
                myInformesImpresion2Form.uxgrdInformes.CurrentCell = myInformesImpresion2Form.uxgrdInformes.Rows(uxgrdInformes.CurrentCell.RowIndex).Cells(uxgrdInformes.CurrentCell.ColumnIndex)
            End If

            ' The default-text column toggles the default only for reports that are not own
            ' reports (InformePropio = 0); the configuration column opens a form only when the row
            ' names one.
            If e.ColumnIndex = uxColumnPredeterminadoTexto.Index AndAlso CInt(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnInformePropio.Name).Value) = 0 Then
                If CInt(uxgrdInformes.Rows(Me.uxgrdInformes.CurrentRow.Index).Cells("uxColumnPredeterminado").Value) = 1 Then
                    myInformesImpresion2Form.PonerPredeterminadoNo(Nothing, Nothing)
                Else
                    myInformesImpresion2Form.PonerPredeterminado(Nothing, Nothing)
                End If
            ElseIf e.ColumnIndex = Me.uxColumnConfigurarInforme.Index AndAlso Not Comun.Datos.CogeTextoSinNulos(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnFormularioConfiguracion.Name).Value).Equals(String.Empty) Then
                'Tipo de ensamblado
                Dim myObjetoNuevoDynamic As Object = Nothing
                Dim myType As System.Type = Nothing

                'Formulario de configuración
                Dim myFormularioConfiguracion As Form = Nothing
                Dim strClaseFormularioConfig As String
                Dim strEnsambladoFormularioConfig As String
                Dim arrFormularioConfiguracion() As String
                Dim arrParametros() As String
                Dim strClaveParametro As String
                Dim strValorParametro As String
                Dim iValorParametro As Int32
                Dim myDataRow As DataRow
                Dim strExtensionFichero As String

                ' The text has the form file/type;key=value,key=value.
                ' "Conf.dll/Ns.FormConf;IdModo=3,Titulo=Ventas" gives strExtensionFichero Conf.dll
                ' under GLOBAL_Ruta, strEnsambladoFormularioConfig Ns.FormConf and
                ' strClaseFormularioConfig IdModo=3,Titulo=Ventas. Text without ";" or "/" throws
                ' on the index and is logged.
                arrFormularioConfiguracion = Comun.Datos.CogeTextoSinNulos(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnFormularioConfiguracion.Name).Value).Split(";")
                strEnsambladoFormularioConfig = arrFormularioConfiguracion(0)
                strClaseFormularioConfig = arrFormularioConfiguracion(1)
                arrFormularioConfiguracion = strEnsambladoFormularioConfig.Split("/")
                strExtensionFichero = arrFormularioConfiguracion(0)
                strEnsambladoFormularioConfig = arrFormularioConfiguracion(1)

                ' The later lines rely on this call having filled myObjetoNuevoDynamic and myType
                ' with the created object and its type.
                Comun.ControlUX.InstanciarObjetoSinReferencia(myObjetoNuevoDynamic, myType, Declaraciones.GLOBAL_Ruta & "\" & strExtensionFichero, strEnsambladoFormularioConfig)

                myDataRow = Comun.ControlUX.CogeRegistroActual(uxgrdInformes)

                ' strExtensionFichero is reused for the lowercased report name; "Ventas.RPX"
                ' becomes "ventas.rpx", which passes (length 10 > 4, last four ".rpx").
                strExtensionFichero = CType(myDataRow("Nombre"), String).ToLower
                If (strExtensionFichero.Length > 4 AndAlso Strings.Right(strExtensionFichero, 4) = ".rpx") Then
                    'Lo pongo en myDataTablePropio para poder grabarlo después
                    myDataRowInformeEditado = Comun.Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", myDataRow("IdInforme"))
                    ' FileExists is False for a folder path, so CreateDirectory is reached on each
                    ' pass; it does nothing when the folder already exists.
                    If Not My.Computer.FileSystem.FileExists(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes") Then
                        My.Computer.FileSystem.CreateDirectory(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes")
                    End If
                    'Grabar el fichero temporal para que lo utilice el formulario de configuración del informe
                    Dim strRutaInforme As String = Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes\" & strExtensionFichero
                    ' The report is written under its lowercased name, the same path
                    ' DiseñadorActiveReport_FormClosed rebuilds from Nombre to read the edited
                    ' file back.
                    Comun.Datos.ConvertirBinarioEnArchivo(strRutaInforme, CType(myDataRowInformeEditado("Informe"), Byte()))
                    'Obtengo la informacion de los parámetros
                    Dim myDataTable As DataTable = Comun.Datos.Select("up_in_TiposDato_Select_OrigenImpresion", "@IdInforme", myDataRow("IdInforme"), "@IdOrigenImpresion", Me.myInformesImpresion2Form.myImpresionInformes.IdOrigenImpresion)
                    Dim paramsReport As New Dictionary(Of String, String)

                    ' Every named parameter is passed with the value "0"; a repeated
                    ' NombreParametro makes Dictionary.Add throw and the form does not open.
                    For Each myDataRowParametros As DataRow In myDataTable.Rows
                        If Not Recursos.Comun.Datos.IsNullOrNothingOrEmpty(myDataRowParametros, "NombreParametro") Then
                            paramsReport.Add(CStr(myDataRowParametros.Item("NombreParametro")), CStr(0))
                        End If
                    Next

                    ' Personalizado = 1 sets GuardarEnBD and attaches the close handler; otherwise
                    ' nothing is written back when the form closes.
                    Dim blnPersonalizado As Boolean = (CInt(myDataRow("Personalizado")) = 1)

                    myType.GetProperty("Ruta").SetValue(myObjetoNuevoDynamic, strRutaInforme, Nothing)
                    myType.GetProperty("ParametrosReport").SetValue(myObjetoNuevoDynamic, paramsReport, Nothing)
                    myType.GetProperty("GuardarEnBD").SetValue(myObjetoNuevoDynamic, blnPersonalizado, Nothing)
                    If blnPersonalizado Then
                        myFormularioConfiguracion = CType(myObjetoNuevoDynamic, Form)
                        ' Keyed by the form instance so the close handler finds this row even if
                        ' another report was opened since.
                        myDiccionarioInformesEditados(myFormularioConfiguracion) = myDataRowInformeEditado
                        AddHandler myFormularioConfiguracion.FormClosed, AddressOf Me.DiseñadorActiveReport_FormClosed
                    End If

                End If

                ' Each key=value item sets the property of that name: IdModo=3 is set as Int32 3,
                ' Titulo=Ventas as "Ventas". If CInt or setting the Int32 fails, for example on a
                ' String property, the Catch sets the text. The loop stops at the first empty
                ' item, so a trailing comma is harmless.
                For Each strFormConfiguracion As String In strClaseFormularioConfig.Split(",")
                    If strFormConfiguracion = String.Empty Then Exit For
                    arrParametros = strFormConfiguracion.Split("=")
                    strClaveParametro = arrParametros(0)
                    strValorParametro = arrParametros(1)
                    Try
                        iValorParametro = CInt(arrParametros(1))
                        myType.GetProperty(strClaveParametro).SetValue(myObjetoNuevoDynamic, iValorParametro, Nothing)
                    Catch ex As Exception
                        strValorParametro = arrParametros(1)
                        myType.GetProperty(strClaveParametro).SetValue(myObjetoNuevoDynamic, strValorParametro, Nothing)
                    End Try
                Next

                ' Shown as a child of the main MDI window and not tracked here, so this form's
                ' FormClosing does not close it.
                myFormularioConfiguracion = CType(myObjetoNuevoDynamic, Form)
                myFormularioConfiguracion.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                myFormularioConfiguracion.Show()
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub DiseñadorActiveReport_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The entry is removed so the dictionary only holds designers that are still open.
            myDataRowInformeEditado = myDiccionarioInformesEditados(sender)
            myDiccionarioInformesEditados.Remove(sender)
            Dim strRutaInforme As String = Comun.WindowsAPI.CogerCarpetaTemporalGalvara() + "\Informes\" & myDataRowInformeEditado.Item("Nombre").ToString.ToLower
            ' Rereads the temporary file and updates the database only when it could be read and
            ' its bytes differ from those loaded when the designer opened, so closing without
            ' edits writes nothing.
            Dim btInforme As Byte() = Recursos.Comun.Datos.ConvertirArchivoEnBinario(strRutaInforme)
            If btInforme IsNot Nothing AndAlso Not CType(myDataRowInformeEditado.Item("Informe"), Byte()).SequenceEqual(btInforme) Then
                Call Comun.Datos.Execute("up_in_Informes_Update_Informe", "@IdInforme", myDataRowInformeEditado.Item("IdInforme"), "@Informe", btInforme)
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Al cargar los datos en el Grid pinto el icono del informe así como la imagen de configuración
    ''' Además, pinto el botón de informes de configuración
    ''' </summary>
    ''' <remarks>Al cargar el grid, carga las imágenes</remarks>
    Private Sub uxgrdInformes_DataBindingComplete(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdInformes.DataBindingComplete
        Try
            Dim strExtension As String

            For Each myRow As DataGridViewRow In Me.uxgrdInformes.Rows
                ' The extension is the text after the last dot: for "Ventas.rpx" InStrRev gives 7
                ' and Mid from 8 returns "rpx"; a name without a dot gives 0, so the whole name is
                ' compared.
                strExtension = Mid(CType(myRow.Cells(uxColumnNombre.Name).Value, String), InStrRev(CType(myRow.Cells(uxColumnNombre.Name).Value, String), ".") + 1, CType(myRow.Cells(uxColumnNombre.Name).Value, String).Length)

                Select Case strExtension
                    Case "doc", "docx"
                        myRow.Cells(uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("Word16"), Image)
                    Case "xls", "xlsx"
                        myRow.Cells(uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("Excel16"), Image)
                    Case "pps", "ppsx"
                        myRow.Cells(uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("Powerpoint16"), Image)
                    Case "pdf"
                        myRow.Cells(uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("PDF16"), Image)
                    Case "rpt"
                        myRow.Cells(uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("Hoja16"), Image)
                    Case "xml"
                        myRow.Cells(uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("Xml16"), Image)
                    Case "rpx"
                        myRow.Cells(uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("ActiveReport16"), Image)
                    Case Else
                        ' A 1x1 bitmap is the blank image for unknown types, as the icon column
                        ' gets a value on every row.
                        myRow.Cells(uxColumnIcono.Name).Value = New Bitmap(1, 1)
                End Select

                ' The configuration image marks the rows whose double-click opens a configuration
                ' form.
                If Not Comun.Datos.CogeTextoSinNulos(myRow.Cells(uxColumnFormularioConfiguracion.Name).Value).Equals(String.Empty) Then
                    myRow.Cells(uxColumnConfigurarInforme.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("Configurar16"), Image)
                Else
                    myRow.Cells(uxColumnConfigurarInforme.Name).Value = New Bitmap(1, 1)
                End If
            Next
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub InformesImpresionBasicoForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form also closes the companion it drives.
        myInformesImpresion2Form.Close()

    End Sub

#Region "Métodos privados"

    ''' <summary>
    ''' Cambio el valor del control, para que procese los informes indicados como propios
    ''' </summary>
    Private Sub CambiaSeleccion()
        Try
            ' Every report starts at Imprimir = "No"; deleted rows are skipped because their
            ' fields can no longer be written.
            For Each myDataRow As DataRow In CType(uxgrdInformes.DataSource, DataTable).Rows
                If myDataRow.RowState <> DataRowState.Deleted Then myDataRow.Item("Imprimir") = "No"
            Next

            myListaInformesPropios = New List(Of DataRow)
            'Del grid pintado, lo seleccionamos
            For Each myDataGridViewRow As DataGridViewRow In uxgrdInformes.SelectedRows
                If Recursos.Comun.Datos.IsNullOrNothingOrEmpty(myDataGridViewRow.Cells(uxColumnIdInforme.Name).Value) Then
                    myDataGridViewRow.Selected = False
                ElseIf CInt(Comun.Datos.IsNullOrNothing(myDataGridViewRow.Cells(uxColumnInformePropio.Name).Value, 0)) = 1 Then
                    Dim mydataRowView As DataRowView = TryCast(myDataGridViewRow.DataBoundItem, DataRowView)
                    myListaInformesPropios.Add(mydataRowView.Row)
                    myDataGridViewRow.Selected = False
                End If
            Next
            'Pongo los informes propios a que no se impriman
            Comun.ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdInformes, "Imprimir", "Sí")

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub ComprobarActualizaciones()
        Try
            ' Runs on the worker thread started in Shown; the companion's ComprobarActualizaciones
            ' result decides whether the refresh button is highlighted.
            MostrarBotonActualizaciones(Me.myInformesImpresion2Form.myImpresionInformes.ComprobarActualizaciones)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub MostrarBotonActualizaciones(ByVal bActualizar As Boolean)
        ' Muestro el botón de actualizaciones
        ' Compruebo que el control que tengo que modificar pertenece al mismo thread que éste.
        If Me.uxbtnActualizar.InvokeRequired Then
            ' On the worker thread InvokeRequired is True, so the method re-enters itself on the
            ' UI thread with the same argument; Invoke waits for it to finish.
            Dim MethodInvoker As New MostrarBotonActualizacionesCallBack(AddressOf MostrarBotonActualizaciones)
            Dim args As Object() = New Object() {bActualizar}
            Me.Invoke(MethodInvoker, args)
        Else
            ' A False result leaves the button as it is.
            If bActualizar Then
                Comun.ControlUX.LlamaAtencion(Me.uxbtnActualizar, 200, 40, Color.OrangeRed, 3)
            End If
        End If
    End Sub

#End Region

#Region "Control de las impresoras"

    Private Sub uxgrdInformes_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdInformes.CellClick
        Try
            ' The handler is detached while the combo is moved and its text set, so those changes
            ' are not taken as a choice. It is attached again only when the click reaches the end,
            ' so an early exit leaves it detached; removing first keeps it from being attached
            ' twice.
            RemoveHandler uxcmbImpresoras.SelectedValueChanged, AddressOf uxcmbImpresoras_SelectedValueChanged

            If uxcmbImpresoras.Visible Then uxcmbImpresoras.Visible = False

            ' Header clicks have a negative index.
            If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub

            'Control de la activación de los botones
            If Comun.Datos.IsNullOrNothing(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnIdInforme.Name).Value) OrElse CInt(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnInformePropio.Name).Value) = 1 Then
                ' Rows without IdInforme disable every action; own reports keep only Visualizar,
                ' since CambiaSeleccion sends them to the viewer rather than to printing; any
                ' other row enables all five.
                If Comun.Datos.IsNullOrNothing(uxgrdInformes.Rows(e.RowIndex).Cells(uxColumnIdInforme.Name).Value) Then
                    uxbtnVisualizar.Enabled = False
                Else
                    uxbtnVisualizar.Enabled = True
                End If

                uxbtnImprimir.Enabled = False
                uxbtnGuardar.Enabled = False
                uxbtnEnviarEmail.Enabled = False
                uxbtnPonerPredeterminado.Enabled = False
                Exit Sub
            Else
                uxbtnVisualizar.Enabled = True
                uxbtnImprimir.Enabled = True
                uxbtnGuardar.Enabled = True
                uxbtnEnviarEmail.Enabled = True
                uxbtnPonerPredeterminado.Enabled = True
            End If


            ' Only the Impresora column opens the printer picker.
            If uxgrdInformes.CurrentCell.ColumnIndex <> uxColumnImpresora.Index Then
                Exit Sub
            End If

            Dim strImpresoraSeleccionada As String = Comun.Datos.IsNullOrNothingOrEmpty(uxgrdInformes.CurrentCell.Value, String.Empty).ToString
            Dim iEjeAlto As Integer = uxgrdInformes.CurrentCell.Size.Height
            Dim iEjeAncho As Integer = uxgrdInformes.CurrentCell.Size.Width
            ' The combo is placed by adding the grid's location to the cell's rectangle, which
            ' assumes it shares the grid's parent: a cell at (120, 44) in a grid at (8, 60) puts
            ' it at (128, 104).
            Dim myPuntoCelda As Point = uxgrdInformes.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location
            Dim intEjeX As Integer = myPuntoCelda.X + uxgrdInformes.Location.X
            Dim intEjeY As Integer = myPuntoCelda.Y + uxgrdInformes.Location.Y

            uxcmbImpresoras.Top = intEjeY
            uxcmbImpresoras.Left = intEjeX
            uxcmbImpresoras.Width = iEjeAncho
            uxcmbImpresoras.Height = iEjeAlto
            uxcmbImpresoras.Visible = True

            uxcmbImpresoras.DroppedDown = True

            ' A null cell becomes "" so the cell and combo start from the same text.
            uxgrdInformes.CurrentCell.Value = strImpresoraSeleccionada
            uxcmbImpresoras.Text = strImpresoraSeleccionada

            AddHandler uxcmbImpresoras.SelectedValueChanged, AddressOf uxcmbImpresoras_SelectedValueChanged
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbImpresoras_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'Si quieres cambiar la impresora del DataGridViewRow, hazlo en la propiedad
            myInformesImpresion2Form.uxgrdInformes.Rows(uxgrdInformes.CurrentRow.Index).Cells(uxColumnImpresora.Name).Value = uxcmbImpresoras.Text

            uxcmbImpresoras.Visible = False

            Me.GuardarImpresoras()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbImpresoras_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbImpresoras.LostFocus, uxcmbImpresoras.Leave
        ' Hides the picker when it loses focus, without changing the cell.
        uxcmbImpresoras.Visible = False
    End Sub

    Private Sub GuardarImpresoras()
        Try
            Dim bEncontrado As Boolean
            Dim myDataRowImpresora As DataRow

            ' For each grid row, the saved row with the same IdInforme gets its printer updated,
            ' otherwise a new row is added. A row without IdInforme is compared as 0 and never
            ' adds a row.
            For Each myDataGridViewRow As DataGridViewRow In Me.uxgrdInformes.Rows

                bEncontrado = False

                For Each myDataRow As DataRow In myDataSetImpresoras.Tables(0).Rows
                    If CInt(myDataRow("IdInforme")) = CInt(Comun.Datos.IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdInforme.Name).Value, 0)) Then
                        bEncontrado = True
                        myDataRow("Impresora") = CStr(myDataGridViewRow.Cells(uxColumnImpresora.Name).Value)
                        Exit For
                    End If
                Next

                If Not bEncontrado AndAlso Not Comun.Datos.IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdInforme.Name).Value) Then
                    myDataRowImpresora = myDataSetImpresoras.Tables(0).NewRow
                    myDataRowImpresora.Item("IdInforme") = CInt(myDataGridViewRow.Cells(uxColumnIdInforme.Name).Value)
                    myDataRowImpresora.Item("Impresora") = CStr(myDataGridViewRow.Cells(uxColumnImpresora.Name).Value)
                    myDataSetImpresoras.Tables(0).Rows.Add(myDataRowImpresora)
                End If
            Next

            ' Always writes to the parent of the all-users application data folder, even when Load
            ' read the file from GLOBAL_Ruta, so that copy is the one Load finds first next time.
            myDataSetImpresoras.WriteXml(Mid(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, 1, CInt(InStrRev(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, "\").ToString)) & "\ImpresorasInformes.xml")

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub


    Public Sub VisualizarInformesPropios()
        Dim myDataRowInforme As DataRow
        Dim bInforme As Byte() = Nothing
        Dim myObjetoNuevoDynamic As Object = Nothing
        Dim myType As System.Type = Nothing

        Try

            'Cerramos las ventanas si las hubiera
            For Each myForm As Form In myColeccionVisores
                ' Viewers from the previous run are disposed first. myListaInformesPropios must
                ' already be filled by CambiaSeleccion; if it is Nothing the loop throws and the
                ' error is logged.
                myForm.Dispose()
                myForm = Nothing
            Next

            For Each myDataRow As DataRow In myListaInformesPropios
                Dim strNombreInforme As String = CType(myDataRow("Nombre"), String)

                'Obtengo el archivo 
                If Not My.Computer.FileSystem.FileExists(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes") Then
                    My.Computer.FileSystem.CreateDirectory(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes")
                End If

                Dim strRutaInforme As String = Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes\" & strNombreInforme

                'Obtengo el informe binario y lo grabo como archivo temporal
                myDataRowInforme = Recursos.Comun.Datos.SelectRegistro("up_InformesPropios_Select_Informe", "@IdInforme", myDataRow("IdInforme"))
                ' A report with no stored row is skipped and the rest still open.
                If myDataRowInforme IsNot Nothing Then
                    bInforme = CType(myDataRowInforme("Informe"), Byte())
                Else
                    Continue For
                End If


                Recursos.Comun.Datos.ConvertirBinarioEnArchivo(strRutaInforme, bInforme)

                'Llamo a la pantalla de debug utilizando la dll correspondiente al tipo de informe que trato
                Comun.ControlUX.InstanciarObjetoSinReferencia(myObjetoNuevoDynamic, myType, Declaraciones.GLOBAL_Ruta & "\VisualizadorCrystalReports13.0.dll", "VisualizadorReportForm")

                ' The viewer gets the temporary file, a filter of "1=1" and an empty parameter
                ' set.
                myType.GetProperty("Ruta").SetValue(myObjetoNuevoDynamic, strRutaInforme, Nothing)
                myType.GetProperty("Filtro").SetValue(myObjetoNuevoDynamic, "1=1", Nothing)
                myType.GetProperty("ParametrosReport").SetValue(myObjetoNuevoDynamic, New Dictionary(Of String, String), Nothing)

                Dim formularioParaMostrarInforme As Form = CType(myObjetoNuevoDynamic, Form)
                formularioParaMostrarInforme.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                formularioParaMostrarInforme.Show()

                ' The temporary file is deleted only when it is not in use; otherwise it stays in
                ' the temporary folder.
                If Not Recursos.Comun.WindowsAPI.ArchivoEnUso(strRutaInforme) Then
                    My.Computer.FileSystem.DeleteFile(strRutaInforme)
                End If

                ' Tracked so the next run disposes it.
                myColeccionVisores.Add(formularioParaMostrarInforme)

            Next

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    Private Sub PintaGrid()
        ' Rows without IdInforme, which CellClick leaves with every action disabled, are shown in
        ' light grey.
        For Each myDataGridViewRow As DataGridViewRow In uxgrdInformes.Rows
            If Comun.Datos.IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdInforme.Name).Value) Then
                myDataGridViewRow.DefaultCellStyle.BackColor = Color.LightGray
            End If
        Next
    End Sub

End Class
