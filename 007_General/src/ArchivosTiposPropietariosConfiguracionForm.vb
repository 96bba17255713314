' A list form for owner-type configuration that plugs into a base form's action framework. It puts
' EventHandler delegates in the toolbar buttons' Tag properties, supplies the edit form used for
' actions, and opens two other forms as MDI children of the global main form. Filtering, data
' loading and custom deletion are left empty, and the delete check always allows deletion.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos


Public Class ArchivosTiposPropietariosConfiguracionForm

#Region " Propiedades "
#End Region

#Region " Funciones formulario "
    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        'Establecemos los manejadores
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        Me.uxToolStripButtonConfiguracionGeneral.Tag = New EventHandler(AddressOf ConfiguracionGeneral)

    End Sub

    Private Sub ConfiguracionGeneral(ByVal sender As Object, ByVal e As EventArgs)
        ' A new configuration form is created on every click, so repeated clicks open separate
        ' windows.
        Dim fConfiguracionGeneral As New ArchivosConfiguracionModiForm

        Try
            fConfiguracionGeneral.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            fConfiguracionGeneral.Show()

        Catch ex As Exception
            ' Failures are logged with this form as context and not rethrown.
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CogeFormularioAccion(tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        ' The action type is ignored; every action gets a fresh instance of the same edit form.
        Dim f As New ArchivosTiposPropietariosConfiguracionModiForm

        Return f
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(id As Object) As Object
        ' Returns Nothing for any id.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Returning True lets every deletion proceed without checks.
        Return True
    End Function

    ''' <summary>
    ''' Comprobaciones previas a la eliminación de elementos del grid
    ''' </summary>
    ''' <param name="id">Id del elemento a eliminar</param>
    ''' <remarks>Pasadas las comprobaciones se elimina el registro seleccionado</remarks>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region


    Private Sub uxToolStripButtonArchivosBBDDaFTP_Click(sender As System.Object, e As System.EventArgs) Handles uxToolStripButtonArchivosBBDDaFTP.Click
        ' No Try here, so errors from Show reach the click event's caller.
        Dim F As New ArchivosBBDDaFTPForm

        F.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
        F.Show()
    End Sub
End Class
