' Lists file movements: some toolbar buttons are removed, the rest are wired to their handlers,
' and the selected movement can be opened in a detail window. New and other edit actions go
' through one edit form kept in a WithEvents field. When that form raises FinGuardado, a message
' is shown and the saved movement's detail opens as an MDI child of the main form.
Imports Recursos
Imports Recursos.Comun

Public Class ArchivosMovimientosForm

    Public Sub New()

        Me.InitializeComponent()

    End Sub

    Public Overrides Sub PreInicializacion()
        ' Runs before initialization and takes the delete and modify buttons off the general
        ' toolbar.
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each handler is stored in its button's Tag property rather than attached with
        ' AddHandler, after the base class has set up its own handlers.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonVerDetalles.Tag = New EventHandler(AddressOf VerDetalles)
    End Sub

    Private Sub VerDetalles(sender As Object, e As EventArgs)
        Try
            Dim aRow As DataRow
            Dim detalleForm As ArchivosMovimientosDetalleForm

            ' Nothing means no row is selected, so the user is told and no detail window opens.
            aRow = ControlUX.CogeRegistroActual(myDataGridView)

            If aRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver detalles del  movimiento")
                Exit Sub
            End If

            ' A row with no id has no movement to show, so it is skipped without a message.
            If aRow(Me.NombreIdRegistro) Is DBNull.Value Then
                Exit Sub
            End If

            detalleForm = New ArchivosMovimientosDetalleForm()
            With detalleForm
                .IdArchivoMovimiento = CInt(Datos.IsNullOrNothing(aRow("IdArchivoMovimiento"), 0))
                ' The title shows both paths, e.g. text "Movimientos" with "C:\a" and "D:\b" gives
                ' Movimientos "C:\a"     --     "D:\b". A null current path becomes a space and a
                ' null destination becomes empty.
                .Text = Me.Text & " """ & CStr(Datos.IsNullOrNothing(aRow("RutaActual"), " ")) & """     --     """ & CStr(Datos.IsNullOrNothing(aRow("RutaDestino"), "")) & """ "
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        ' tipoAccion is ignored, so every action gets a new edit form. It is kept in the
        ' WithEvents field so its FinGuardado event reaches the handler below.
        myArchivosMovimientosModiform = New ArchivosMovimientosModiForm()
        Return myArchivosMovimientosModiform
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
        'No hay que eliminar ningun archivo
    End Sub

    Private WithEvents myArchivosMovimientosModiform As ArchivosMovimientosModiForm
    ''' <summary>
    ''' The detail window opens with the Id the edit form holds after saving.
    ''' </summary>
    Private Sub myArchivosMovimientosModiform_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myArchivosMovimientosModiform.FinGuardado
        MsgBox("La operación se ha realizado correctamnente." & vbNewLine & "Los archivos modificados son los " & _
               "siguientes:")

        'Abro el detalle del movimiento guardado
        Dim archivosMovimientosDetalleForm As New ArchivosMovimientosDetalleForm

        With archivosMovimientosDetalleForm
            .IdArchivoMovimiento = myArchivosMovimientosModiform.Id
            .MdiParent = GLOBAL_FormularioPrincipalInstancia
            .Show()
        End With
    End Sub
End Class
