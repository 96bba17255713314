' Postal-code list form that plugs into its base form by overriding hooks. Toolbar buttons carry
' their action handlers in Tag, and every action form is a new CodigosPostalesModiForm. Each
' filter lookup button binds a fresh list form of its own kind to its filter control. Clicking a
' code cell opens the row through Modificar. Most other hooks are empty or return fixed values.
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Public Class CodigosPostalesForm

#Region "Inicializacion"

    Public Overrides Sub PreInicializacion()

    End Sub

    ''' <summary>
    ''' Base setup runs first; each button then holds its handler in Tag as an EventHandler instead
    ''' of being wired with Handles.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

#End Region

    ''' <summary>
    ''' tipoAccion is ignored, so every action gets the same kind of form, newly created.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim modiForm As New CodigosPostalesModiForm()
        Return modiForm
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub
   
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Always True, so this hook never blocks a delete.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    ''' <summary>
    ''' Each click creates a new lookup form and assigns it to ControlEnlazado, replacing any form
    ''' bound before.
    ''' </summary>
    Private Sub uxfltPais_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPais.ClickBoton
        Dim paisesForm As New PaisesForm()
        Me.uxfltPais.ControlEnlazado = paisesForm
    End Sub

    Private Sub uxfltComunidad_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltComunidad.ClickBoton
        Dim paisesForm As New ComunidadesForm()
        Me.uxfltComunidad.ControlEnlazado = paisesForm
    End Sub

    Private Sub uxfltProvincia_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltProvincia.ClickBoton
        Dim paisesForm As New ProvinciasForm()
        Me.uxfltProvincia.ControlEnlazado = paisesForm
    End Sub

    Private Sub uxfltLocalidad_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltLocalidad.ClickBoton
        Dim paisesForm As New LocalidadesForm()
        Me.uxfltLocalidad.ControlEnlazado = paisesForm
    End Sub

    Private Sub uxgrd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            ' Clicks on the header row or row header give an index of -1 and are skipped.
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
                Exit Sub
            End If
            ' Only the code column opens the row; Modificar receives Nothing for sender and args.
            If e.ColumnIndex = Me.uxColumnCodigo.Index Then
                Me.Modificar(Nothing, Nothing)
            End If
        Catch ex As Exception
            ' The error is logged and not rethrown, so a failure here does not escape the grid
            ' event.
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
