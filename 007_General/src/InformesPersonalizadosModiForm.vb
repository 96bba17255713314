' Edits a custom report record: the user picks a report file, description, print origin, data type
' and pagination option, and changes are saved through the late-bound object held in
' ImpresionInformes. PostInicializacion loads the combos. When that object is already initialized,
' it narrows the data type list to the columns of its source element table, then presets or locks
' values for existing and duplicated reports. ValidarDatos marks each bad control on the error
' provider, and GuardarDatos adds, replaces or only redescribes the report. In duplicate mode
' GuardarDatos also copies data types and scripts. The flag bCambiadoInforme links the two: it
' decides both the file existence check and whether the file is replaced.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores

Public Class InformesPersonalizadosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Id of the source report in duplicate mode, taken from Me.Id in PostInicializacion and used
    ''' by GuardarDatos to copy its data types and scripts.
    ''' </summary>
    Private iIdInformeADuplicar As Integer
    ''' <summary>
    ''' Late-bound, so members such as IdOrigenImpresion and EstaInicializado resolve at run time;
    ''' PostInicializacion dereferences it without a null check, so it must be set before then.
    ''' </summary>
    Private myImpresionInformes As Object
    Private myListColumnas As List(Of String)
    Private myDataTableTiposDato As DataTable
    ''' <summary>
    ''' Reset at the end of PostInicializacion and set on any later file text change.
    ''' </summary>
    Private bCambiadoInforme As Boolean
    Private btBinario() As Byte
    ''' <summary>
    ''' Decides whether the pagination combo stays editable, while iPermitirPaginacion is the value
    ''' it starts with.
    ''' </summary>
    Private bPermitirPaginacion As Boolean
    Private iPermitirPaginacion As Integer

    Public Property ImpresionInformes() As Object
        Get
            Return myImpresionInformes
        End Get
        Set(ByVal Value As Object)
            myImpresionInformes = Value
        End Set
    End Property

    Public Property ListColumnas() As List(Of String)
        Get
            Return myListColumnas
        End Get
        Set(ByVal Value As List(Of String))
            myListColumnas = Value
        End Set
    End Property

    Public Property PermitirPaginacion() As Boolean
        Get
            Return bPermitirPaginacion
        End Get
        Set(ByVal Value As Boolean)
            bPermitirPaginacion = Value
        End Set
    End Property

    Public Property PermitirPaginacionValor() As Integer
        Get
            Return iPermitirPaginacion
        End Get
        Set(ByVal Value As Integer)
            iPermitirPaginacion = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty table because the form's values come from ImpresionInformes and the stored
    ''' procedures called in PostInicializacion.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
        uxcmbOrigenImpresion.CargaDatosAhora()
        ' A nonzero origin is fixed by the report object, so the user cannot change it.
        If myImpresionInformes.IdOrigenImpresion <> 0 Then
            uxcmbOrigenImpresion.Valor = myImpresionInformes.IdOrigenImpresion
            uxcmbOrigenImpresion.Enabled = False
        End If

        myDataTableTiposDato = Comun.Datos.Select("up_in_TiposDato_Select", "@IdAplicacion", Recursos.Declaraciones.GLOBAL_IdAplicacionDistribucion)

        'si venimos de editar un informe, cojemos las columnas y tablas, y
        'incluso los enlaces
        If myImpresionInformes.EstaInicializado Then
            Dim strColumnas As New List(Of String)
            Dim drColumna As DataColumn
            For Each drColumna In myImpresionInformes.DataTableElementosOrigen.Columns
                strColumnas.Add(drColumna.ColumnName)
            Next

            ' With no source columns the full data type list is kept.
            If strColumnas.Count > 0 Then
                For i As Integer = myDataTableTiposDato.Rows.Count - 1 To 0 Step -1
                    Dim bEliminarFila As Boolean = False
                    For Each strColumn As String In strColumnas
                        ' Keeps a type only when its CampoValor matches a source column name
                        ' ignoring case; e.g. with columns "Cliente" and "Fecha", a type with
                        ' CampoValor "FECHA" stays and the others are marked deleted.
                        If CStr(myDataTableTiposDato.Rows(i)("CampoValor")).ToLower = strColumn.ToLower Then
                            bEliminarFila = True
                            Exit For
                        End If
                    Next
                    If bEliminarFila = False Then
                        myDataTableTiposDato.Rows(i).Delete()
                    End If
                Next
            End If

            ' Commits the deletions so the marked rows leave the table before it is bound to the
            ' combo.
            myDataTableTiposDato.AcceptChanges()
        End If

        ' Clears the source before setting the display and value members, then rebinds; any
        ' binding error is swallowed so the form still opens.
        Try
            uxcmbTipoDato.ComboBox.DataSource = Nothing
            uxcmbTipoDato.ComboBox.DisplayMember = uxcmbTipoDato.MiembroMostrar
            uxcmbTipoDato.ComboBox.ValueMember = uxcmbTipoDato.MiembroValor
            uxcmbTipoDato.ComboBox.DataSource = myDataTableTiposDato
        Catch ex As Exception
        End Try
        ControlUX.AñadeElementoSinAsignar(uxcmbTipoDato.ComboBox)

        uxcmbPermitePaginacion.Valor = iPermitirPaginacion
        If Not bPermitirPaginacion Then
            uxcmbPermitePaginacion.Enabled = False
        End If

        ' An existing report gets its stored data type for this origin preselected and locked.
        If (Me.Id <> 0) Then
            Dim gp As Comun.Datos.GestorParametros
            Dim dr As DataRow

            gp = New Comun.Datos.GestorParametros
            gp.Add("@IdInforme", Me.Id)
            gp.Add("@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion)
            dr = Comun.Datos.SelectRegistro("up_in_Informes_OrigenesImpresion_TiposDato_Select_TiposDato", gp)
            If Not dr Is Nothing Then
                ControlUX.PonerValor(dr("IdTipoDato"), uxcmbTipoDato)
                uxcmbTipoDato.Enabled = False
            End If
        End If

        ' Duplicate mode clears the file path, locks origin and type, and remembers the current Id
        ' as the source report for GuardarDatos.
        If ModoDuplicar Then
            Me.Text = "Copiar informe"
            uxtxtInforme.Valor = String.Empty
            uxcmbOrigenImpresion.Enabled = False
            uxcmbTipoDato.Enabled = False
            iIdInformeADuplicar = Me.Id
        End If

        ' Runs after the filtering above, which only happens when the object was already
        ' initialized.
        If Not myImpresionInformes.EstaInicializado Then
            myImpresionInformes.Inicializar()
        End If

        uxlblConexion2.Text = Recursos.Declaraciones.GLOBAL_OdbcTemporalAplicacion

        ' Reset last, so only changes made after setup count as a new report file.
        bCambiadoInforme = False
    End Sub

    Private Sub uxtxtInforme_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtInforme.TextChangedTextBox
        'We need to know if the report file exists when saving data. If the user just changes the description, we
        'shouldn't check the file
        bCambiadoInforme = True
    End Sub

    ''' <summary>
    ''' Sets or clears each control's error and returns False if any check fails; an exception is
    ''' logged and also gives False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bCampoCorrecto As Boolean = True
            If String.IsNullOrEmpty(uxtxtInforme.Valor) Then
                uxErrorProvider.SetError(uxtxtInforme, "Por favor, introduzca un archivo.")
                bCampoCorrecto = False
            ElseIf Not My.Computer.FileSystem.FileExists(uxtxtInforme.Valor) AndAlso bCambiadoInforme Then
                uxErrorProvider.SetError(uxtxtInforme, "La ruta del archivo no es válida.")
                bCampoCorrecto = False
            Else
                uxErrorProvider.SetError(uxtxtInforme, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtDescripcion.Valor) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Por favor, introduzca una descripción.")
                bCampoCorrecto = False
            Else
                ' A new report fails on any match. An existing one passes only if the single match
                ' is itself: Id 7 with one row IdInforme 7 passes, one row IdInforme 9 fails, and
                ' two rows fail.
                Dim dt As DataTable = Comun.Datos.Select("up_in_Informes_Select_SinBinarios", "@Descripcion", uxtxtDescripcion.Valor)
                If Me.Id = 0 AndAlso dt.Rows.Count > 0 Then
                    uxErrorProvider.SetError(uxtxtDescripcion, "La descripción es igual a la de otro informe.")
                    bCampoCorrecto = False
                ElseIf Me.Id <> 0 Then
                    If dt.Rows.Count > 1 Then
                        uxErrorProvider.SetError(uxtxtDescripcion, "La descripción es igual a la de otro informe.")
                        bCampoCorrecto = False
                    ElseIf dt.Rows.Count = 1 AndAlso CInt(dt.Rows(0)("IdInforme")) <> Me.Id Then
                        uxErrorProvider.SetError(uxtxtDescripcion, "La descripción es igual a la de otro informe.")
                        bCampoCorrecto = False
                    Else
                        uxErrorProvider.SetError(uxtxtDescripcion, String.Empty)
                    End If
                Else
                    uxErrorProvider.SetError(uxtxtDescripcion, String.Empty)
                End If
            End If

            If uxcmbOrigenImpresion.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbOrigenImpresion, "Por favor, introduzca un origen de impresión.")
                bCampoCorrecto = False
            Else
                uxErrorProvider.SetError(uxcmbOrigenImpresion, String.Empty)
            End If

            ' The type is only required when all earlier checks passed and the extension is
            ' ".rpt"; e.g. "Ventas.RPT" lowercases to ".rpt" and fails without a type.
            If bCampoCorrecto AndAlso (uxcmbTipoDato.ComboBox.SelectedIndex = -1 OrElse Comun.Datos.IsNullOrNothing(uxcmbTipoDato.Valor)) Then
                Dim InformeGenerador As New IO.FileInfo(uxtxtInforme.Valor)
                If InformeGenerador.Extension.ToLower = ".rpt" Then
                    uxErrorProvider.SetError(uxcmbTipoDato, "El tipo de dato es obligatorio para los archivos de Crystal Reports.")
                    bCampoCorrecto = False
                    GoTo salir
                End If
            Else
                uxErrorProvider.SetError(uxcmbTipoDato, String.Empty)
            End If

salir:
            ValidarDatos = bCampoCorrecto
        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Exceptions are logged and not rethrown, so the caller sees no failure.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        Try
            Dim iversion As Integer
            Dim iIdInforme As Integer
            Dim iIdTipoDato As Integer
            ' No selection or a null value is saved as type 0.
            If uxcmbTipoDato.ComboBox.SelectedIndex = -1 OrElse Comun.Datos.IsNullOrNothing(uxcmbTipoDato.Valor) Then
                iIdTipoDato = 0
            Else
                iIdTipoDato = uxcmbTipoDato.Valor
            End If
            If Me.Id = 0 Then
                ' The result is split on a comma into report Id and version; e.g. "15,1" gives
                ' IdInforme 15 and version 1. A pagination combo value of 1 means True, anything
                ' else False.
                Dim s As String = myImpresionInformes.AñadirInformePersonalizado(uxtxtInforme.Valor, uxtxtDescripcion.Valor, iIdTipoDato, CBool(IIf(CInt(uxcmbPermitePaginacion.Valor) = 1, True, False)))
                Dim oSplit() As String = s.Split(CType(",", Char))


                iIdInforme = oSplit(0)
                iversion = oSplit(1)

            ElseIf bCambiadoInforme Then
                myImpresionInformes.ModificarInformePersonalizado(Me.Id, uxtxtInforme.Valor, uxtxtDescripcion.Valor, CBool(IIf(CInt(uxcmbPermitePaginacion.Valor) = 1, True, False)))
            Else
                myImpresionInformes.ModificarInformePersonalizadoDescripcion(Me.Id, uxtxtDescripcion.Valor, CBool(IIf(CInt(uxcmbPermitePaginacion.Valor) = 1, True, False)))
            End If

            ' Uses iIdInforme and iversion, which only the add branch assigns.
            If ModoDuplicar Then
                'Si estamos duplicando, se copian los tipos de dato y los scripts.
                Dim dt As DataTable
                Dim dr As DataRow
                Dim gp As Comun.Datos.GestorParametros

                gp = New Comun.Datos.GestorParametros
                gp.Add("@IdInforme", iIdInformeADuplicar)
                gp.Add("@IdOrigenImpresion", myImpresionInformes.IdOrigenImpresion)
                dt = Comun.Datos.Select("up_in_Informes_OrigenesImpresion_TiposDato_Select_TiposDato", gp)
                For Each dr In dt.Rows
                    ' Skips the type just saved with the report so it is not added twice.
                    If dr("IdTipoDato") <> iIdTipoDato Then
                        myImpresionInformes.AñadirTipoDato(iversion, dr("IdTipoDato"))
                    End If
                Next

                myImpresionInformes.CopiarScriptsInformes(iIdInformeADuplicar, iIdInforme)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

    Private Sub uxbtnSeleccionarInforme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionarInforme.Click
        Dim dlg As OpenFileDialog = New OpenFileDialog
        Try
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                uxtxtInforme.Valor = dlg.FileName
            End If
        Catch ex As Exception
            Log(ex, Me)
        Finally
            ' Disposed in Finally so the dialog is released even if showing it throws.
            dlg.Dispose()
        End Try
    End Sub
End Class
