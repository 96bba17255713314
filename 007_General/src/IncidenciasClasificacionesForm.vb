' Lists incident classifications, hooks the toolbar buttons to their action handlers, and opens
' IncidenciasClasificacionesModiForm for edits. Before a delete, it checks whether any incident
' still uses the selected classification. Each click or selection change in the main grid reloads
' the secondary uxgrdAsociados grid for the current row.
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Public Class IncidenciasClasificacionesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "   Metodos Generador  "

    '***
    '*** PreInicializacion: 
    '***
    Public Overrides Sub PreInicializacion()
        uxgrd.RowHeadersWidth = 21
    End Sub

    '***
    '***    Establecemos los eventos que gestionan los botones 
    '***
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each handler is stored as an EventHandler delegate in the button's Tag rather than
        ' subscribed to Click, after the base class has done its own setup.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        ' The same edit form type is returned whatever tipoAccion is passed.
        Dim f As New IncidenciasClasificacionesModiForm

        Return f

    End Function

#End Region

    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim dr As DataRow
        Dim dt As New DataTable

        Try
            ' Set before the lookup, so the check also passes when no row is selected.
            ComprobacionEliminar = True

            dr = CogeRegistroActual(uxgrd)
            If Not dr Is Nothing Then

                ' Any row returned means at least one incident still references this
                ' classification id.
                dt = [Select]("up_nc_Incidencias_Select", "@IdIncidenciaClasificacion", dr("IdIncidenciaClasificacion"))

                If dt.Rows.Count > 0 Then
                    MsgBox("Existen incidencias que tienen esta clasificacion asignada. Debe desasignarsela para poder eliminarla.", MsgBoxStyle.Information, "Eliminar clasificacion de incidencia")
                    Return False
                End If

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[ComprobacionEliminar]")
            ' An exception gives the same False result as finding references, so a failed check
            ' never reports the delete as allowed.
            ComprobacionEliminar = False
        End Try

    End Function

    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        ' Clicking an already selected row raises no SelectionChanged, so this handler still
        ' forces a reload.
        CargarPropietariosAsociados()
    End Sub

    Private Sub uxgrd_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        CargarPropietariosAsociados()
    End Sub

    Private Sub CargarPropietariosAsociados()
        Dim dr As DataRow
        Dim dt As DataTable

        Try
            dr = CogeRegistroActual(uxgrd)
            ' When the detail grid is hidden or no row is current, nothing is queried and
            ' uxgrdAsociados keeps its previous contents.
            If uxgrdAsociados.Visible AndAlso dr IsNot Nothing Then

                ' The procedure name comes from InformacionDetalles and the id column from
                ' NombreIdRegistro, always passed as @IdIncidenciaClasificacion.
                dt = [Select](Me.InformacionDetalles.ProcecimientoSelect, "@IdIncidenciaClasificacion", dr(Me.NombreIdRegistro))
                CargaGrid(dt, uxgrdAsociados, True, MetodoFormato.Completo)
                FormatoRapidoGrid(uxgrdAsociados, DataGridViewAutoSizeColumnsMode.AllCells)

            End If
        Catch ex As Exception
            ' Errors are logged and not rethrown, so a failed reload does not interrupt the grid
            ' event.
            Log(ex, Me, True, "[CargarPropietariosAsociados]")
        End Try
    End Sub

End Class
