Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

''' <summary>
''' List of the Provincias records, over the procedures of ProvinciasModiForm; also a picker for other screens' finders.
''' </summary>
Public Class ProvinciasForm

    ''' <summary>When positive, only the provinces of that country are listed.</summary>
    Public Property IdPais As Integer

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
        If IdPais > 0 Then parametros.Add("@IdPais", IdPais)
    End Sub

    ''' <summary>
    ''' The base runs first, so the handlers stored here are the last ones written to these seven
    ''' Tags.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    ''' <summary>
    ''' Returns a new ProvinciasModiForm for every action type; tipoAccion is not consulted.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Return New ProvinciasModiForm
    End Function

    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            ' Header cells report index -1 and are ignored.
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
            ' Only a click in the Nombre column acts, reusing the toolbar's Modificar.
            If e.ColumnIndex = uxColumnNombre.Index Then Modificar(Nothing, Nothing)
        Catch ex As Exception
            ' Errors are logged with this form as context instead of leaving the grid event.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
