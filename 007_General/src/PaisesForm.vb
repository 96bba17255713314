' Search list form for countries, built on a shared search-form base. Each toolbar button carries
' its handler delegate in its Tag. Clicking a cell in the grid's name column runs the same edit
' action as the Modify button. Every action gets a fresh PaisesModiForm, and the filtering,
' loading and deletion hooks add no behaviour of their own.
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores


Public Class PaisesForm
    Inherits GalvaraFormBusqueda20

    Public Overrides Sub PreInicializacion()
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' Base wiring runs first, then this form's own handlers are stored in the button Tags.
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' A new instance per call, so no state is shared between opened forms; tipoAccion is not
        ' consulted.
        Dim frm As New PaisesModiForm
        Return frm
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)


    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Returning True lets every deletion proceed with no extra check here.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)


    End Sub


    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            ' Clicks on header cells report index -1 and are ignored.
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

            If e.ColumnIndex = uxColumnNombre.Index Then
                Modificar(Nothing, Nothing)
            End If
        Catch ex As Exception
            ' Errors are logged with this form as context instead of escaping the grid event.
            Log(ex, Me)
        End Try

    End Sub

End Class
