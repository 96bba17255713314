' Shows the list of contact classifications and links each toolbar button to an action through the
' button's Tag. It opens a separate configuration form as an MDI child and refuses to delete a
' classification while contacts still use it. Whenever the main grid's selection changes or a cell
' is clicked, the associated grid is refilled for the current row, but only while that grid is
' visible. The filter, data-loading and custom-delete overrides have empty bodies or return
' Nothing.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Data.SqlClient
Imports Recursos.Comun.ControlErrores
Public Class ContactosClasificacionesForm
    Inherits GalvaraFormBusqueda20

    Public Overrides Sub PreInicializacion()
        uxgrd.RowHeadersWidth = 21
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each handler is stored as an EventHandler in the button's Tag instead of being attached
        ' to Click. Because the base call runs first, these assignments replace any Tag it set on
        ' the same buttons.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonConfiguración.Tag = New EventHandler(AddressOf Configuracion)

    End Sub

    Private Sub Configuracion(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The configuration form opens modeless inside the main MDI window, and clearing the
            ' local reference afterwards does not close it.
            Dim frm As New ContactosClasificacionesConfiguracionModiForm
            frm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            frm.Show()
            frm = Nothing

        Catch ex As Exception
            Log(ex, Me, True, "[Configuracion]")
        End Try

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) _
            As Recursos.Comun.ControlUX.GalvaraFormModi20

        ' The same edit form is returned for every action type, because tipoAccion is never read.
        Return New ContactosClasificacionesModiForm
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean

        Dim Resultado As Boolean
        Dim RegistroActual As DataRow
        Dim TbEliminar As New DataTable

        Try
            ' Starts as True, so the check passes when there is no current row.
            Resultado = True
            RegistroActual = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)

            If RegistroActual IsNot Nothing Then
                ' Any row returned for this classification id means at least one contact still has
                ' it, so the delete is refused with a message.
                TbEliminar = Recursos.Comun.Datos.Select("up_Contactos_Nuevo_Select", "@IdContactoClasificacion", RegistroActual("IdContactoClasificacion"))
                If TbEliminar.Rows.Count > 0 Then
                    MsgBox("Existen contactos de clientes que tienen esta clasificacion asignada. Debe desasignarsela para poder eliminarla.", MsgBoxStyle.Information, "Eliminar clasificacion contacto")
                    Resultado = False
                End If
            End If
        Catch ex As Exception
            ' If the check itself throws, the error is logged and deletion is also refused.
            Resultado = False
            Log(ex, Me)
        End Try
        Return Resultado
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    ''' <summary>
    ''' Both a cell click and a selection change reload the associated grid, so a click that also
    ''' moves the selection triggers two loads.
    ''' </summary>
    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Try
            CargarPropietariosAsociados()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub uxgrd_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged

        Try
            CargarPropietariosAsociados()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub CargarPropietariosAsociados()
        Dim Registro As DataRow
        Dim Tabla As DataTable
        Dim gestor As New Recursos.Comun.Datos.GestorParametros

        Try
            ' While the associated grid is hidden nothing is loaded, so its rows can be stale when
            ' it reappears until the selection changes again.
            If Me.uxgrdAsociados.Visible Then
                Registro = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)
                ' With no current row the grid is cleared and the method exits.
                If Registro Is Nothing Then
                    Me.uxgrdAsociados.DataSource = Nothing
                    Me.uxgrdAsociados.Rows.Clear()
                    Exit Sub
                End If
                ' The id is read from the column named by NombreIdRegistro but is sent to the
                ' procedure as @IdContactoClasificacion.
                gestor.Add("@IdContactoClasificacion", Registro.Item(Me.NombreIdRegistro))

                Tabla = Recursos.Comun.Datos.Select(Me.InformacionDetalles.ProcecimientoSelect, gestor)
                ' The table is loaded with quick formatting, then the columns are resized to fit
                ' the content of all cells.
                Recursos.Comun.ControlUX.CargaGrid(Tabla, Me.uxgrdAsociados, True, MetodoFormato.FormatoRapido)
                Recursos.Comun.ControlUX.FormatoRapidoGrid(Me.uxgrdAsociados, DataGridViewAutoSizeColumnsMode.AllCells)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


End Class
