Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos

Public Class CuentasTesoreriaForm

#Region "Propiedades"

    Private iIdSociedad As Integer
    Private iIdTiposPropietariosContabilidad As Integer

    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(value As Integer)
            iIdSociedad = value
        End Set
    End Property

    Public Property IdTiposPropietariosContabilidad() As Integer
        Get
            Return iIdTiposPropietariosContabilidad
        End Get
        Set(value As Integer)
            iIdTiposPropietariosContabilidad = value
        End Set
    End Property

#End Region

#Region "Funciones sobrecargadas del formulario"

    ''' <summary>
    ''' Establece los manejadores de eventos de los botones de las acciones estándar.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base handlers are set first. The assignments below then store in each button's Tag
        ' the handler that button runs.
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo) 'Evento a lanzar
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver) 'Evento a lanzar
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar) 'Evento a lanzar
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar) 'Evento a lanzar
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)


        uxToolStripButtonCuentasContablesTesoreriaSeleccionada.Tag = New EventHandler(AddressOf CuentasContablesTesoreriaSeleccionada)
        uxToolStripButtonCuentasContablesTodasTesorerias.Tag = New EventHandler(AddressOf CuentasContablesTodasTesorerias)

        uxToolStripButtonVerMovimientos.Tag = New EventHandler(AddressOf VerMovimientos)
        uxToolStripButtonVerLiquidaciones.Tag = New EventHandler(AddressOf VerLiquidaciones)
        uxToolStripButtonVerTraspasos.Tag = New EventHandler(AddressOf VerTraspasos)
        uxToolStripButtonVerExtracto.Tag = New EventHandler(AddressOf VerExtracto)

    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()

        Try
            ' A company id above zero fixes the form to that company. The filter is locked to it
            ' and the search runs at once. With zero, the form opens unfiltered and does not
            ' search.
            If iIdSociedad > 0 Then
                uxfltSociedad.Checked = True
                PonerValor(iIdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
                Busqueda()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub Predeterminar(ByVal IdCuentaTesoreria As String, ByVal IdSociedad As String)
        Try
            Cursor = Cursors.WaitCursor

            For Each Fila As DataGridViewRow In uxgrd.Rows
                ' Values are compared as strings. The flag is "1" or "0", and ids are compared in
                ' their text form. The And evaluates all three cells on every row.
                If Fila.Cells(uxColumnPredeterminado.Index).Value.ToString = "1" And
                    Fila.Cells(uxColumnIdSociedad.Index).Value.ToString = IdSociedad And
                    Fila.Cells(uxColumnIdCuentaTesoreria.Index).Value.ToString <> IdCuentaTesoreria Then

                    ' Both the hidden flag and its visible "No" text are reset, so the two columns
                    ' stay in agreement.
                    Fila.Cells(uxColumnPredeterminado.Index).Value = "0"
                    Fila.Cells(uxColumnPredeterminadoSN.Index).Value = "No"
                End If
            Next

            Cursor = Cursors.Default
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Acción a realizar cuando se invoca a la acción Contabilidad Cuentas Contables del contextmenu
    ''' Genera un nuevo ContabilidadCuentasContablesPropietariosForm pasándole como parámetros la sociedad el propietario son los seleccionados en uxgrd
    ''' </summary>
    Private Sub CuentasContablesTesoreriaSeleccionada(sender As Object, e As EventArgs)
        Dim frm As New ContabilidadCuentasContablesPropietariosForm
        Dim Dr As DataRow

        Try
            Dr = CogeRegistroActual(uxgrd)
            If Dr Is Nothing Then
                MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            ' The company comes from the selected row, not from the filter.
            frm.IdSociedad = Dr.Item("IdSociedad")
            frm.IdPropietario = Dr.Item(NombreIdRegistro)
            ' The owner type defaults to 0 unless the caller sets IdTiposPropietariosContabilidad
            ' before the form is shown.
            frm.IdTipoPropietario = iIdTiposPropietariosContabilidad
            frm.BuscarAlIniciar = True
            frm.MarcarFiltroEjercicio = False

            frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub


    Private Sub CuentasContablesTodasTesorerias(sender As Object, e As EventArgs)
        Dim frm As New ContabilidadCuentasContablesPropietariosForm

        Try
            frm.IdSociedad = uxfltSociedad.Valor
            frm.IdTipoPropietario = iIdTiposPropietariosContabilidad
            frm.MarcarFiltroEjercicio = False

            frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub VerMovimientos(sender As Object, e As EventArgs)
        Dim Dr As DataRow
        Dim frm As CuentasTesoreriaMovimientosForm

        Try

            frm = New CuentasTesoreriaMovimientosForm
            Dr = CogeRegistroActual(uxgrd)
            If Dr Is Nothing Then
                MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If
            frm.IdSociedad = Dr.Item("IdSociedad")
            frm.IdTesoreria = Dr.Item(NombreIdRegistro)
            frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub VerLiquidaciones(sender As Object, e As EventArgs)
        Dim Dr As DataRow
        Dim frm As CuentasTesoreriaLiquidacionesForm

        Try

            frm = New CuentasTesoreriaLiquidacionesForm
            Dr = CogeRegistroActual(uxgrd)
            If Dr Is Nothing Then
                MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If
            frm.IdSociedad = Dr.Item("IdSociedad")
            frm.IdTesoreria = Dr.Item(NombreIdRegistro)
            frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub VerTraspasos(sender As Object, e As EventArgs)
        Dim Dr As DataRow
        Dim frm As CuentasTesoreriaTraspasosForm

        Try

            frm = New CuentasTesoreriaTraspasosForm
            Dr = CogeRegistroActual(uxgrd)
            If Dr Is Nothing Then
                MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If
            frm.IdSociedad = Dr.Item("IdSociedad")
            frm.IdTesoreria = Dr.Item(NombreIdRegistro)
            frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub VerExtracto(sender As Object, e As EventArgs)
        Dim Dr As DataRow
        Dim frm As New CuentasTesoreriaExtractosForm

        Try
            Dr = CogeRegistroActual(uxgrd)
            ' A null card value counts as 0, so only rows with a nonzero card value can open a
            ' statement.
            If Dr Is Nothing OrElse CInt(IsNullOrNothing(Dr(uxColumnTarjeta.DataPropertyName), 0)) = 0 Then
                MsgBox("Por favor, seleccione una cuenta de tarjeta.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If
            frm.IdSociedad = Dr.Item("IdSociedad")
            frm.IdTesoreria = Dr.Item(NombreIdRegistro)
            frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Función que devuelve el Formulario correspondiente cuando hay que ejecutar alguna de las acciones estándar del formulario (Añadir, Ver, Modificar, Eliminar)
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim frm As New CuentasTesoreriaModiForm

        'El comboBox de sociedades solamente necesita estar relleno y seleccionado con la fila en la que estoy para tratar después en el resto del código
        If uxfltSociedad.Checked Then frm.IdSociedad = uxfltSociedad.Valor
        ' The child form receives this form's Tag value.
        frm.Tag = Me.Tag

        Return frm
    End Function


    ''' <summary>
    ''' Actualiza el grid que muestra los datos en el formulario.
    ''' </summary>
    ''' <param name="id">Identificador del registro que hay que actualizar en el grid.
    ''' Por referencia para establecer el identificador del nuevo registro cuando se llama en el evento Nuevo.</param>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        If Not myDataTable Is Nothing Then
            Dim Dr As DataRow = CompruebaValorRegistro(myDataTable, NombreIdRegistro, id)
            Dim DtTemp As DataTable
            If Dr Is Nothing Then 'Anyadir
                Cursor = Cursors.WaitCursor
                DtTemp = Datos.Select(ProcSelect, NombreId, id)
                ' Predeterminar runs before the new row is added, so any other grid row of the
                ' same company that still shows as default is cleared first. It only changes grid
                ' cells and never writes to the database. Rows(0) assumes the select returns the
                ' new record; an empty result throws here.
                If DtTemp.Rows(0).Item("Predeterminado").ToString = "1" Then
                    Predeterminar(DtTemp.Rows(0).Item("IdCuentaTesoreria").ToString, DtTemp.Rows(0).Item("IdSociedad").ToString)
                End If

                If myDataTable Is Nothing Then myDataTable = New DataTable
                ' When the table has no rows, it is replaced by the fetched table and the grid is
                ' rebound. Otherwise the row is imported into the table already bound to the grid.
                If myDataTable.Rows.Count = 0 Then
                    myDataTable = DtTemp
                    CargaGrid(myDataTable, uxgrd)
                Else
                    myDataTable.ImportRow(DtTemp.Rows(0))
                End If
                ActualizaContador()
                Cursor = Cursors.Default
            Else 'Modificar
                Cursor = Cursors.WaitCursor
                DtTemp = Datos.Select(ProcSelect, NombreId, Dr(NombreIdRegistro))
                ' The default flag is handled the same way on edit, so an account that becomes
                ' default takes the flag from its siblings in the same company.
                If DtTemp.Rows(0).Item("Predeterminado").ToString = "1" Then
                    Predeterminar(DtTemp.Rows(0).Item("IdCuentaTesoreria").ToString, DtTemp.Rows(0).Item("IdSociedad").ToString)
                End If
                ' The fetched table is formatted like the grid first so its ItemArray lines up
                ' with the bound row's columns before the copy.
                FormateaDataTable(DtTemp, uxgrd)
                Dr.ItemArray = DtTemp.Rows(0).ItemArray
                Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Actualiza la etiqueta de la barra de estado que indica el número de registros visibles en el control.
    ''' </summary>
    Public Overrides Sub ActualizaContador()
        ' The count is the number of rows in the data table, not the number of rows visible in the
        ' grid.
        uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTable.Rows.Count & " registro(s)"
    End Sub

    Public Sub FilaNegrita()
        Dim FontNegrita As Font

        ' One bold font is built per call and shared by every default row.
        FontNegrita = New Font(uxgrd.DefaultCellStyle.Font.Name, uxgrd.DefaultCellStyle.Font.Size, FontStyle.Bold)

        For Each Fila As DataGridViewRow In uxgrd.Rows
            If Fila.Cells(uxColumnPredeterminado.Index).Value.ToString = "1" Then

                Fila.DefaultCellStyle.Font = FontNegrita
            Else

                ' Non-default rows go back to the grid font, so a row that loses the default flag
                ' stops showing in bold.
                Fila.DefaultCellStyle.Font = uxgrd.DefaultCellStyle.Font
            End If
        Next
    End Sub

    ''' <summary>
    ''' Método abstracto que rellena el nombre de los filtros.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    ''' <summary>
    ''' Método a utilizar para cargar datos si no se está usando la propiedad 'ProcSelect'
    ''' </summary>
    ''' <param name="id">Identificador del registro a cargar. Puede ser un único ID o un array de IDs</param>
    ''' <returns>Cualquier objeto que será analizado en el evento 'DespuésCargarDatos'</returns>
    Public Overrides Function CargarDatos(id As Object) As Object
        ' Data for this form is loaded through ProcSelect, so nothing is returned here.
        Return Nothing
    End Function

    ''' <summary>
    ''' Permite hacer cualquier acción adicional después de haber cargado datos con 'DetalleVer' o 'ActualizaGrid'
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Lanza un aviso si el registro está en uso o no se puede eliminar
    ''' Devuelve Verdadero o Falso para que el evento de botón eliminar permita o no continuar con la eliminación.
    ''' </summary>
    ''' <returns>Una variable de tipo Boolean indicando si se puede continuar o no con la eliminación</returns>
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' No check is made before a delete. Every delete is allowed to continue.
        Return True
    End Function

    ''' <summary>
    ''' Realiza, en el momento adecuado, cualquier eliminación adicional para dejar los datos consistentes en la Base de Datos 
    ''' </summary>
    ''' <param name="id">Identificador del registro</param>
    Public Overrides Sub EliminarPersonalizado(id As Integer)

    End Sub

#End Region

End Class
