Imports Recursos
Imports Recursos.Comun

''' <summary>
''' Formulario utilizado para copiar archivos entre integrantes.
''' </summary>
''' <remarks></remarks>
Public Class MatrizArchivosCopiarArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Stays Nothing until an integrante combo raises SelectedValueChanged. Until then PintaGrid
    ''' has no rows and GuardarOtrosDatos throws and logs.
    ''' </summary>
    Private myTableTiposArchivos As DataTable

    Private _IdMatrizArchivo As Integer
    Private _IdMatrizArchivoIntegrante As Integer
    ''' <summary>
    ''' The origin side is the fixed one unless the caller sets False before PostInicializacion
    ''' runs.
    ''' </summary>
    Private _esOrigen As Boolean = True    ' Si los datos son para la matriz origen o destino.

    Public Property IdMatrizArchivo() As Integer
        Get
            Return _IdMatrizArchivo
        End Get
        Set(ByVal value As Integer)
            _IdMatrizArchivo = value
        End Set
    End Property

    Public Property IdMatrizArchivoIntegrante() As Integer
        Get
            Return _IdMatrizArchivoIntegrante
        End Get
        Set(ByVal value As Integer)
            _IdMatrizArchivoIntegrante = value
        End Set
    End Property

    Public Property esOrigen() As Boolean
        Get
            Return _esOrigen
        End Get
        Set(ByVal value As Boolean)
            _esOrigen = value
        End Set
    End Property

#Region "Inicializacion de controles"

    ''' <summary>
    ''' Modifica la grid de tipos de archivos para añadir columnas para el estado del archivo.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PreInicializacion()
        Try
            Dim uxColumnEstadoOrigen As New DataGridViewComboBoxColumn
            With uxColumnEstadoOrigen
                .Name = "uxColumnEstadoOrigen"
                .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                .FlatStyle = FlatStyle.Flat
                .HeaderText = "Estado origen"
                .DisplayMember = "Nombre"
                .ValueMember = "IdTipo"
                .DataPropertyName = "IdTipoEstadoArchivo"
                .DataSource = Datos.Select("dbo.up_TiposCerrados_Select", "@IdTipoDefinicion", 21)   ' Tipo EstadoArchivo
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .Width = 120
                ' Shows the state the type has at the origin. Only the destination state is
                ' editable.
                .ReadOnly = True
            End With

            Dim uxColumnEstadoDestino As New DataGridViewComboBoxColumn
            With uxColumnEstadoDestino
                .Name = "uxColumnEstadoDestino"
                .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                .FlatStyle = FlatStyle.Flat
                .HeaderText = "Estado destino"
                .DisplayMember = "Nombre"
                .ValueMember = "IdTipo"
                .DataPropertyName = "Estado"
                .DataSource = Datos.Select("dbo.up_TiposCerrados_Select", "@IdTipoDefinicion", 21)   ' Tipo EstadoArchivo
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .Width = 120
                .ReadOnly = False
            End With

            ' These columns are created here rather than in the designer, so they come after the
            ' designer columns. CellBeginEdit looks up "uxColumnEstadoDestino" by name, so that
            ' name must not change.
            uxgrd.Columns.AddRange(New DataGridViewColumn() {uxColumnEstadoOrigen, uxColumnEstadoDestino})
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' Carga da datos en los combos de seleccion de matrices e integrantes.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PostInicializacion()
        Try
            ' Only one side comes fixed from IdMatrizArchivo and IdMatrizArchivoIntegrante, and
            ' its combos are locked. The other side's matrix list is limited to the same
            ' IdTipoPropietario. Order matters: the list is loaded before PonerValor, and the
            ' matrix row is read only after the value is set.
            If esOrigen Then
                uxcmbMatrizOrigen.CargaDatosAhora()
                PonerValor(IdMatrizArchivo, uxcmbMatrizOrigen)
                PonerValor(IdMatrizArchivoIntegrante, uxcmbIntegranteOrigen)
                uxcmbMatrizOrigen.Enabled = False
                uxcmbIntegranteOrigen.Enabled = False

                ' Cargamos la seleccion de Matriz y Destino segun los datos de la opcion deseada.
                Dim rowMatrizOrigen As DataRow = CogeRegistroActual(uxcmbMatrizOrigen.ComboBox)
                ' The parameter is added, not cleared first, so this relies on PostInicializacion
                ' running once per form.
                uxcmbMatrizDestino.ParametrosSelect.Parametros.Add("@IdTipoPropietario", rowMatrizOrigen("IdTipoPropietario"))
                uxcmbMatrizDestino.CargaDatosAhora()
            Else
                uxcmbMatrizDestino.CargaDatosAhora()
                PonerValor(IdMatrizArchivo, uxcmbMatrizDestino)
                PonerValor(IdMatrizArchivoIntegrante, uxcmbIntegranteDestino)
                uxcmbMatrizDestino.Enabled = False
                uxcmbIntegranteDestino.Enabled = False

                ' Cargamos la seleccion de Matriz y Destino segun los datos de la opcion deseada.
                Dim rowMatrizDestino As DataRow = CogeRegistroActual(uxcmbMatrizDestino.ComboBox)
                uxcmbMatrizOrigen.ParametrosSelect.Parametros.Add("@IdTipoPropietario", rowMatrizDestino("IdTipoPropietario"))
                uxcmbMatrizOrigen.CargaDatosAhora()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

#End Region

#Region "Combos de seleccion para posicionar el grid"

    ''' <summary>
    ''' Tras ser cargado ya el formulario se carga la información por defecto del grid.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MatrizArchivosCopiarArchivosModiForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        PintaGrid()
    End Sub

    ''' <summary>
    ''' Actualiza el combo de integrantes correspondiente a la Matrz de origen seleccionada.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxcmbMatrizOrigen_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbMatrizOrigen.SelectedValueChanged
        Try
            ' An empty selection or 0 leaves the integrante list untouched. The parameters are
            ' cleared first so that repeated selections do not pile up duplicate entries.
            If uxcmbMatrizOrigen.ValorNullableOfInteger > 0 Then
                uxcmbIntegranteOrigen.ParametrosSelect.Parametros.Clear()
                uxcmbIntegranteOrigen.ParametrosSelect.Parametros.Add("@IdMatrizArchivo", uxcmbMatrizOrigen.Valor)
                uxcmbIntegranteOrigen.ParametrosSelect.Parametros.Add("@Baja", 0)  ' Inicialmente solo los integrantes que no estén dados de baja.
                uxcmbIntegranteOrigen.CargaDatosAhora()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbMatrizOrigen_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Actualiza el combo de integrantes correspondiente a la Matrz de destino seleccionada.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxcmbMatrizDestino_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbMatrizDestino.SelectedValueChanged
        Try
            ' An empty selection or 0 leaves the integrante list untouched. The parameters are
            ' cleared first so that repeated selections do not pile up duplicate entries.
            If uxcmbMatrizDestino.ValorNullableOfInteger > 0 Then
                uxcmbIntegranteDestino.ParametrosSelect.Parametros.Clear()
                uxcmbIntegranteDestino.ParametrosSelect.Parametros.Add("@IdMatrizArchivo", uxcmbMatrizDestino.Valor)
                uxcmbIntegranteDestino.ParametrosSelect.Parametros.Add("@Baja", 0)  ' Inicialmente solo los integrantes que no estén dados de baja.
                uxcmbIntegranteDestino.CargaDatosAhora()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbMatrizDestino_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Carga los datos del grid al seleccionar los integrantes origen y destino.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxcmbIntegrante_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxcmbIntegranteOrigen.SelectedValueChanged, uxcmbIntegranteDestino.SelectedValueChanged
        ' Origin and destination share this handler, so a change on either side reloads the whole
        ' grid.
        CargarTiposArchivos()
    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Da un estilo visual al grid para representar visualmente que archivos se pueden copiar (y cuales no) además de añadir el motivo en caso de ser necesario.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PintaGrid()
        Try
            For Each row As DataGridViewRow In uxgrd.Rows
                Dim rowTipoArchivo As DataRow = DirectCast(row.DataBoundItem, DataRowView).Row
                ' CopiarMotivo is hidden in the grid and only reaches the user as the tooltip on
                ' the Copiar cell.
                row.Cells(uxColumnCopiar.Name).ToolTipText = rowTipoArchivo("CopiarMotivo").ToString
                ' The colour follows the same rule used for editing and toggling: DBNull means the
                ' type cannot be copied (MistyRose), and 0 or 1 means it can (LightGreen).
                row.DefaultCellStyle.BackColor = If(IsDBNull(rowTipoArchivo("Copiar")), Drawing.Color.MistyRose, Drawing.Color.LightGreen)
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PintaGrid]")
        End Try
    End Sub

#End Region

#Region "Validaciones"

    ''' <summary>
    ''' Realiza las validaciones necesarias al guardar
    ''' </summary>
    ''' <returns>True si se ha validado OK. False en otro caso.</returns>
    ''' <remarks></remarks>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Every check runs, even after a failure, so all empty combos are marked at once. A
            ' passing check clears its earlier error.
            ValidarDatos = True

            If Not uxcmbMatrizOrigen.ValorNullableOfInteger > 0 Then
                uxErrorProvider.SetError(uxcmbMatrizOrigen, "Por favor, seleccione una matriz de origen.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbMatrizOrigen, String.Empty)
            End If

            If Not uxcmbMatrizDestino.ValorNullableOfInteger > 0 Then
                uxErrorProvider.SetError(uxcmbMatrizDestino, "Por favor, seleccione una matriz de destino.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbMatrizDestino, String.Empty)
            End If

            If Not uxcmbIntegranteOrigen.ValorNullableOfInteger > 0 Then
                uxErrorProvider.SetError(uxcmbIntegranteOrigen, "Por favor, seleccione un integrante de origen.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbIntegranteOrigen, String.Empty)
            End If

            If Not uxcmbIntegranteDestino.ValorNullableOfInteger > 0 Then
                uxErrorProvider.SetError(uxcmbIntegranteDestino, "Por favor, seleccione un integrante de destino.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbIntegranteDestino, String.Empty)
            End If
        Catch ex As Exception
            ' An exception counts as a failed validation.
            ValidarDatos = False
            ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
        End Try
    End Function

#End Region

#Region "Guardar datos"

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)

    End Sub

    ''' <summary>
    ''' Guarda los tipos de archivos en la Matriz destino acorde con el origen seleccionado.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            Dim parametros As Datos.GestorParametros

            ' Only rows whose Copiar is exactly 1 are saved. DBNull rows and rows toggled to 0 are
            ' skipped. Estado is passed as it stands, which is DBNull when no destination state
            ' was picked.
            For Each rowTipoArchivo As DataRow In myTableTiposArchivos.Select("Copiar=1")
                parametros = New Datos.GestorParametros
                parametros.Add("@IdMatrizArchivoIntegranteOrigen", uxcmbIntegranteOrigen.Valor)
                parametros.Add("@IdMatrizArchivoIntegranteDestino", uxcmbIntegranteDestino.Valor)
                parametros.Add("@IdMatrizArchivoTipoArchivoOrigen", rowTipoArchivo("IdMatrizArchivoTipoArchivoOrigen"))
                parametros.Add("@IdMatrizArchivoTipoArchivoDestino", rowTipoArchivo("IdMatrizArchivoTipoArchivoDestino"))
                parametros.Add("@IdTipoEstadoArchivo", rowTipoArchivo("Estado"))
                parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                ' One call per marked row. An exception stops the loop at that row and is logged,
                ' not rethrown, and rows already sent are not undone here.
                Datos.Execute("up_MatrizArchivosIntegrantes_CopiarArchivos_InsertUpdate", parametros)
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

    Private Sub CargarTiposArchivos()
        Try
            Dim parametros As New Datos.GestorParametros
            parametros.Add("@IdMatrizArchivoOrigen", uxcmbMatrizOrigen.Valor)
            parametros.Add("@IdMatrizArchivoDestino", uxcmbMatrizDestino.Valor)
            parametros.Add("@IdMatrizArchivoIntegranteOrigen", uxcmbIntegranteOrigen.Valor)
            parametros.Add("@IdMatrizArchivoIntegranteDestino", uxcmbIntegranteDestino.Valor)
            myTableTiposArchivos = Datos.Select("up_MatrizArchivosIntegrantes_CopiarArchivos_Select", parametros)
            ' Estado is not returned by the query. It is added here, empty for every row, before
            ' CargaGrid, so that uxColumnEstadoDestino (DataPropertyName "Estado") has a field to
            ' bind to. Each reload replaces the table and discards earlier choices and toggles.
            myTableTiposArchivos.Columns.Add("Estado", GetType(Integer))

            CargaGrid(myTableTiposArchivos, uxgrd)
            ' Must run after CargaGrid, because the colours and tooltips are set on the grid rows
            ' that binding creates.
            PintaGrid()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CargarTiposArchivos]")
        End Try
    End Sub

#End Region

#Region "Estilo y campos del Grid"

    ''' <summary>
    ''' No se permite editar el estado destino de los tipos de archivo que no pueden ser copiados.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxgrd_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrd.CellBeginEdit
        Try
            If e.ColumnIndex = uxgrd.Columns("uxColumnEstadoDestino").Index Then
                Dim rowTipoArchivo As DataRow = DirectCast(uxgrd.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                ' Uses the same rule as PintaGrid: a DBNull Copiar blocks choosing a destination
                ' state for that row.
                e.Cancel = IsDBNull(rowTipoArchivo("Copiar"))
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellBeginEdit]")
        End Try
    End Sub

    ''' <summary>
    ''' Acepta todos los cambios en la información del Grid.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxgrd_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellEndEdit
        Try
            Dim rowTipoArchivo As DataRow = DirectCast(uxgrd.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
            ' Resets the row to Unchanged and keeps the edited values as its original ones. The
            ' save reads values through Select, not through row states.
            rowTipoArchivo.AcceptChanges()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellEndEdit]")
        End Try
    End Sub

    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            ' RowIndex -1 is the header row.
            If e.RowIndex <> -1 Then
                Select Case e.ColumnIndex
                    Case uxColumnCopiar.Index
                        ' Permitimos que la celda funcione como un 3 estado aunque el dataset asociado funcione a 2 estados.
                        Dim rowTipoArchivo As DataRow = DirectCast(uxgrd.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                        If IsNumeric(rowTipoArchivo("Copiar")) Then
                            ' Only numeric values toggle, so 1 becomes 0 and any other number
                            ' becomes 1. A DBNull Copiar marks a type that cannot be copied and is
                            ' left as it is, so the red rows can never be switched on from here.
                            rowTipoArchivo("Copiar") = IIf(CInt(rowTipoArchivo("Copiar")) = 1, 0, 1)
                        End If
                End Select
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellContentClick]")
        End Try
    End Sub

#End Region

End Class
