''' <summary>
''' Search form for festivities, built on a shared search base form. The base form calls the
''' overrides here. Toolbar handlers are stored in button tags, and New, Modify and View all open
''' FestividadesModiForm. The type filter and the place filter work as a pair: the type value (102,
''' 103 or 104) picks which country, community or locality lookup the place filter uses, and which
''' form its button opens. Clicking the details column of a grid row loads that festivity's places
''' into a floating grid placed under the cell. The floating grid hides itself when it loses focus.
''' </summary>
Public Class FestividadesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Miembros "

#End Region

#Region " Manejadores de Eventos "

    Public Overrides Sub PreInicializacion()
        ' Codigo propio antes de la invocacion de InicializaControles()
    End Sub

    ''' <summary>
    ''' The base is called first, and then each handler is stored in its button's Tag rather than
    ''' added to Click. The lookup icon for the details column and the LostFocus handler that hides
    ''' the floating grid are set up here as well.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Asignacion de manejadores propios a las acciones de menú y botón
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Me.Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Me.Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)
        uxColumnDetallesLugares.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Lupa16"), Image)
        AddHandler uxgrdDetallesLugares.LostFocus, New EventHandler(AddressOf Me.DetallesLugaresLostFocus)

    End Sub

    ''' <summary>
    ''' The same form type is returned for every tipoAccion.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' Coger el formulario para las acciones estandar Nuevo, Modificar y Ver
        Return New FestividadesModiForm
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        ' Codigo propio para coger la informacion de los filtros
        ' Se pasan a la cadena de texto 'cadenaFiltrado' las palabras seleccionadas 
        ' que resumen los criterios de busqueda
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Rellenar los datos del formulario
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
        ' Procedimiento opcional de codigo propio para despues de carga los datos
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Comprobacion previa antes de eliminar un registro
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
        ' Eliminar datos de tablas dependientes y otros posibles registros relacionados
    End Sub

#End Region

#Region "Eventos Filtros"

    Private Sub uxfltTipo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipo.CheckedChanged
        ' In a single-line If, every colon-separated statement after Else belongs to Else.
        ' Unchecking the type filter therefore clears the place filter's check, value and text and
        ' then hides it, so no hidden place value is left behind.
        If Me.uxfltTipo.Checked Then Me.uxfltLugar.Visible = True Else Me.uxfltLugar.Checked = False : Me.uxfltLugar.Valor = 0 : Me.uxfltLugar.TextBox.Text = String.Empty : Me.uxfltLugar.Visible = False
    End Sub
    Private Sub uxfltTipo_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipo.SelectedValueChanged

        Dim contFiltroTipo As Recursos.FiltroBuscar = uxfltLugar
        ' A null or Nothing type becomes 0, which matches no case. The place filter then keeps its
        ' previous lookup setup, but its text and value are still cleared below.
        Select Case CInt(Recursos.Comun.Datos.IsNullOrNothing(Me.uxfltTipo.Valor, 0))
            Case 102
                contFiltroTipo.Texto = "Pais"
                contFiltroTipo.ProcSelect = "up_Paises_Select"
                contFiltroTipo.MiembroMostrar = "Nombre"
                contFiltroTipo.MiembroValor = "IdPais"
                contFiltroTipo.NombreParametroFiltrado = "@Nombre"
            Case 103
                contFiltroTipo.Texto = "Comunidad"
                contFiltroTipo.ProcSelect = "up_Comunidades_Select"
                contFiltroTipo.MiembroMostrar = "Nombre"
                contFiltroTipo.MiembroValor = "IdComunidad"
                contFiltroTipo.NombreParametroFiltrado = "@Nombre"
            Case 104
                contFiltroTipo.Texto = "Localidad"
                contFiltroTipo.ProcSelect = "up_Localidades_Select"
                contFiltroTipo.MiembroMostrar = "Nombre"
                contFiltroTipo.MiembroValor = "IdLocalidad"
                contFiltroTipo.NombreParametroFiltrado = "@Nombre"
        End Select
        ' The selection is cleared because a value picked under the previous type would be an id
        ' from a different table.
        Me.uxfltLugar.TextBox.Text = "" : Me.uxfltLugar.Valor = 0
        contFiltroTipo = Nothing
    End Sub
    Private Sub uxfltLugar_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltLugar.ClickBoton
        Try
            ' This uses the same codes as the type handler. For any other value, ControlEnlazado
            ' keeps whatever form it already had.
            Select Case CInt(Recursos.Comun.Datos.IsNullOrNothing(Me.uxfltTipo.Valor, 0))
                Case 102
                    Me.uxfltLugar.ControlEnlazado = New PaisesForm
                Case 103
                    Me.uxfltLugar.ControlEnlazado = New ComunidadesForm
                Case 104
                    Me.uxfltLugar.ControlEnlazado = New LocalidadesForm
            End Select
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " Detalles Lugares Festividades "
    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Try
            Dim filaActual As DataRow = Nothing
            ' Any exception here, including one from reading filaActual, is logged by the Catch
            ' below with the method name as a tag.
            filaActual = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)
            If e.ColumnIndex = Me.uxColumnDetallesLugares.Index Then
                ' The lugar column's header follows the clicked festivity's type. Any other type
                ' leaves the last header in place.
                Select Case CInt(Recursos.Comun.Datos.IsNullOrNothing(filaActual.Item("IdTipo"), 0))
                    Case 102
                        Me.uxColumnLugar.HeaderText = "Pais"
                    Case 103
                        Me.uxColumnLugar.HeaderText = "Comunidad"
                    Case 104
                        Me.uxColumnLugar.HeaderText = "Localidad"
                End Select
                With Me.uxgrdDetallesLugares
                    .AutoGenerateColumns = False
                    ' The festivity id is read from the row through the id column's
                    ' DataPropertyName, not through a fixed field name.
                    .DataSource = Recursos.Comun.Datos.[Select]("up_Festividades_Lugares_Select", "@IdFestividad", filaActual(Me.uxColumnIdFestividad.DataPropertyName))
                    .Visible = True
                    .BorderStyle = BorderStyle.FixedSingle
                    ' The cell rectangle is relative to uxgrd, so adding Left and Top converts it
                    ' to the container's coordinates. Adding one row height moves the popup below
                    ' the cell. For example, a cell at (300, 44) in a grid at (10, 60) with rows
                    ' 22 high gives (310, 126).
                    .Location = New Point(Me.uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.X + Me.uxgrd.Left, Me.uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.Y + Me.uxgrd.Top + Me.uxgrd.RowTemplate.Height)
                    ' The popup needs focus so that leaving it raises LostFocus and hides it
                    ' again.
                    .Focus()
                End With
            End If
        Catch ex As Exception
            Dim frmControl As Form = Me
            Recursos.Comun.ControlErrores.Log(ex, frmControl, True, "[uxgrd_CellClick]")
        End Try
    End Sub
    ''' <summary>
    ''' Only Visible is reset; the data source stays until the next click replaces it.
    ''' </summary>
    Private Sub DetallesLugaresLostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Me.uxgrdDetallesLugares.Visible = False
    End Sub

#End Region

End Class
