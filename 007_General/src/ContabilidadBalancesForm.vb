' Lists accounting balances in the grid uxgrd and binds each toolbar button to a handler by
' storing an EventHandler delegate in its Tag. Viewing, editing and deleting act on the row that
' CogeRegistroActual returns for that grid. Rows whose Oficial column equals 1 cannot be edited or
' deleted. Exceptions in these handlers are passed to Comun.ControlErrores.Log with this form and
' are not rethrown.
Imports Recursos
Imports Recursos.Comun

Public Class ContabilidadBalancesForm


#Region " Delegado función Cargar datos "
    Public Overrides Function CargarDatos(ByVal id As Object) As Object

        ' Returns Nothing for every id, so this form loads no record of its own by id.
        Return Nothing

    End Function
#End Region

#Region "Preinicializacion"

    Public Overrides Sub PreInicializacion()

    End Sub

#End Region

#Region "Manejadores de comandos"

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base call runs first, so for any button it also sets, the delegate assigned below is
        ' the one left in the Tag.
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Me.Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Me.Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)

        uxToolStripButtonVisor.Tag = New System.EventHandler(AddressOf Visor)

    End Sub

    Private Sub Visor(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim dr As DataRow = CogeRegistroActual(uxgrd)
            ' With no selected row, only the message is shown and no viewer is opened.
            If dr Is Nothing Then
                MsgBox("Atención. No hay ningún registro seleccionado.", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim f As New ContabilidadBalancesVisorForm

            With f
                ' The viewer opens as an MDI child of the main form, and IdBalance is set before
                ' Show.
                .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .IdBalance = CInt(dr("IdBalance"))
                .Show()
            End With

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub Modificar(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim dr As DataRow = CogeRegistroActual(uxgrd)
            If Not dr Is Nothing Then
                ' Oficial = 1 blocks editing, while Oficial = 0 falls through to the base edit.
                ' With no selected row, the check is skipped and the base Modificar runs.
                If CInt(dr("Oficial")) = 1 Then
                    MsgBox("Atención. No se puede modificar un balance oficial.", MsgBoxStyle.OkOnly)
                    ' The official balance opens through the base view action instead of being
                    ' edited.
                    MyBase.Ver(sender, e)
                    Exit Sub
                End If
            End If

            MyBase.Modificar(sender, e)

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim dr As DataRow = CogeRegistroActual(uxgrd)
            If Not dr Is Nothing Then
                ' The same Oficial = 1 rule applies here, but there is no fallback action.
                If CInt(dr("Oficial")) = 1 Then
                    MsgBox("Atención. No se puede eliminar un balance oficial.", MsgBoxStyle.OkOnly)
                    Exit Sub
                End If
            End If

            MyBase.Eliminar(sender, e)

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " Establecer parámetros para Grid "

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Sub DespuesCargarDatos()

    End Sub

#End Region

#Region "FUNCIONES EXCLUSIVAS DE ESTA CLASE. SE USAN PARA TRATAR DE FORMA DIFERENTE UN MISMO FORMULARIO"
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As ControlUX.TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20

        ' The same edit form is returned whatever tipoAccion is passed.
        Dim f As New ContabilidadBalancesModiForm
        Return f

    End Function

#End Region

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)


    End Sub
End Class
