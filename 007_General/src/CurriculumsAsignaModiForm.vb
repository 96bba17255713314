' Assigns owners of a chosen type to a curriculum, with an assignment panel doing the loading and
' saving. Changing the owner type clears the available list, reloads the assigned owners and
' reconfigures the owner finder from a configuration row. The search button fills the available
' list from the type, the name text and the picked owner. The finder's button opens the search
' form named in that row and copies its selection back. Saving happens in GuardarOtrosDatos, which
' puts the curriculum and identity ids onto the panel's save parameters before it writes.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Data.SqlClient


Public Class CurriculumsAsignaModiForm
    Inherits GalvaraFormModi20

    ''' <summary>
    ''' Qualified search-form name from the owner type's configuration row; it is set on each type
    ''' change, emptied when no row is found, and checked by the finder button before opening
    ''' anything.
    ''' </summary>
    Dim sFormulario As String

    ''' <summary>
    ''' Returns an empty table, so the base form binds no record of its own and all data goes
    ''' through the panel.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    ''' <summary>
    ''' Assigned owners load only when a type is chosen (value not 0); the select parameters are
    ''' positional: 0 is the curriculum id, 1 is the owner type.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then

            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor

            uxPanelAsignacionPropietarios.CargaDatosAsignados()
            Me.PreguntarAlGuardar = False
        End If

    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        'Comprueba si cumple todas las reglas

        Try
            Return True
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        'Se guarda con PanelAsignación
    End Sub

    ''' <summary>
    ''' Both save parameters are set just before GuardaDatosAsignados so rows are written under the
    ''' current Id; errors are logged and not rethrown.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

        Try


            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdCurriculum").ValorPorDefecto = Me.Id
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad

            uxPanelAsignacionPropietarios.GuardaDatosAsignados()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxbtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBuscar.Click
        Try
            ' Positional parameters: 0 owner type, 1 name text, 2 owner id, where a null or 0
            ' finder value becomes 0.
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(0).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(1).Value = uxtxtNombre.Valor
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(2).Value = IIf(CInt(IsNullOrNothing(uxfndPropietario.Valor, 0)) = 0, 0, uxfndPropietario.Valor)
            uxPanelAsignacionPropietarios.CargaDatosDisponibles()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged

        Dim dtTable As New DataTable

        ' Clears the available grid so rows found for the previous type don't stay visible.
        uxPanelAsignacionPropietarios.GridDisponibles.DataSource = Nothing

        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()
        End If

        ' Resets the finder because its earlier selection belongs to the old type.
        uxfndPropietario.TextoTextBox = ""
        uxfndPropietario.Valor = 0

        ' Only the first row is read; its columns set the finder's filter parameter, value and
        ' display members, select procedure and the search form, with nulls becoming empty
        ' strings.
        dtTable = [Select]("up_CurriculumsTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)
        If dtTable.Rows.Count > 0 Then
            uxfndPropietario.NombreParametroFiltrado = IsNullOrNothing(dtTable.Rows(0).Item("ParametroBuscar"), "")
            uxfndPropietario.MiembroValor = IsNullOrNothing(dtTable.Rows(0).Item("RegistroId"), "")
            uxfndPropietario.MiembroMostrar = IsNullOrNothing(dtTable.Rows(0).Item("RegistroMostrar"), "")
            uxfndPropietario.ProcSelect = IsNullOrNothing(dtTable.Rows(0).Item("ProcedimientoSelect"), "")
            sFormulario = IsNullOrNothing(dtTable.Rows(0).Item("Formulario"), "")
        Else
            uxfndPropietario.ProcSelect = String.Empty
            sFormulario = String.Empty
        End If

    End Sub


    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPropietario.ClickBoton


        If CStr(IsNullOrNothing(sFormulario, "")) <> "" Then

            Dim oReferencia As System.Runtime.Remoting.ObjectHandle = Nothing
            Dim oFrmBusqueda20 As GalvaraFormBusqueda20 = Nothing
            Dim oFrmBusqueda As GalvaraFormBusqueda = Nothing

            Try

                ' For "A.B.Form" the last dot gives sPathCarpeta "A.B", used as the assembly name,
                ' while the full string is passed as the type name.
                Dim intPos As Integer = InStrRev(sFormulario, ".")

                Dim sPathCarpeta As String = Mid(sFormulario, 1, intPos - 1)
                Dim sNombreFormulario As String = Mid(sFormulario, intPos + 1, sFormulario.Length - intPos)

                oReferencia = Activator.CreateInstance(sPathCarpeta, sFormulario)

                ' The unwrapped object is tried against both search-form bases; the newer
                ' GalvaraFormBusqueda20 is preferred when it matches.
                oFrmBusqueda20 = TryCast(oReferencia.Unwrap(), GalvaraFormBusqueda20)
                oFrmBusqueda = TryCast(oReferencia.Unwrap(), GalvaraFormBusqueda)

                If Not IsNothing(oFrmBusqueda20) Then

                    oFrmBusqueda20.ModoSeleccion = True
                    oFrmBusqueda20.ShowDialog()

                    Me.uxfndPropietario.TextoTextBox = oFrmBusqueda20.NombreRegistroSeleccionado
                    Me.uxfndPropietario.Valor = oFrmBusqueda20.IdRegistroSeleccionado
                    oFrmBusqueda20.Dispose()

                Else

                    oFrmBusqueda.ModoSeleccion = True
                    oFrmBusqueda.ShowDialog()

                    Me.uxfndPropietario.TextoTextBox = oFrmBusqueda.NombreRegistroSeleccionado
                    Me.uxfndPropietario.Valor = oFrmBusqueda.IdRegistroSeleccionado
                    oFrmBusqueda.Dispose()

                End If

            Catch ex As Exception
                Log(ex, Me)
            End Try
        End If

    End Sub

End Class
