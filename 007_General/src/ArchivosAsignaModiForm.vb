' Lets the user link owners of a chosen type to the record identified by Me.Id, using a two-grid
' assignment panel of assigned and available owners. Choosing an owner type loads that type's
' already assigned owners and reads a configuration row that sets up the owner finder and the
' search form it opens. The search button fills the available grid, filtered by owner type, name
' and the optional owner picked in the finder. Saving runs only through GuardarOtrosDatos, which
' hands the record and identity ids to the panel.
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class ArchivosAsignaModiForm

#Region "Metodos del formulario"

    ''' <summary>
    ''' Type name of the search form for the current owner type; set on owner type change and read
    ''' by the finder button.
    ''' </summary>
    Dim sFormulario As String
    ''' <summary>
    ''' Returns an empty table, because the form keeps no data of its own outside the panel.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    ''' <summary>
    ''' Parameter 0 is the record id and parameter 1 is the owner type; nothing is loaded while the
    ''' type is 0.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        If uxcmbTipoPropietario.Valor <> 0 Then
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()
            Me.PreguntarAlGuardar = False
        End If
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Return True
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Left empty, because the owner links are saved by the panel in GuardarOtrosDatos.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        'no hay
    End Sub

    ''' <summary>
    ''' Errors are only logged, so the caller cannot tell that the save failed.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdArchivo").ValorPorDefecto = Me.Id
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxPanelAsignacionPropietarios.GuardaDatosAsignados()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

    Private Sub uxbtnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnBuscar.Click

        Try
            'Llamamos a cargar los disponibles
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(0).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(1).Value = uxtxtNombre.Valor
            ' A null, Nothing or zero finder value all send 0, meaning no single owner was chosen.
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(2).Value = IIf(IsNullOrNothing(uxfndPropietario.Valor, 0) = 0, 0, uxfndPropietario.Valor)
            uxPanelAsignacionPropietarios.CargaDatosDisponibles()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Dim dtTmp As New DataTable
        'vaciamos la colección de disponibles
        uxPanelAsignacionPropietarios.GridDisponibles.DataSource = Nothing

        If uxcmbTipoPropietario.Valor <> 0 Then
            'cargamos los asignados
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()

        End If

        'hay que modificar el control tipo formulario
        'vaciamos el formulario
        uxfndPropietario.TextoTextBox = ""
        uxfndPropietario.Valor = 0

        'ponemos la información del formulario
        dtTmp = Recursos.Comun.Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)
        If dtTmp.Rows.Count > 0 Then
            uxfndPropietario.NombreParametroFiltrado = IsNullOrNothing(dtTmp.Rows(0).Item("ParametroBuscar"), "")
            uxfndPropietario.MiembroValor = IsNullOrNothing(dtTmp.Rows(0).Item("RegistroId"), "")
            uxfndPropietario.MiembroMostrar = IsNullOrNothing(dtTmp.Rows(0).Item("RegistroMostrar"), "")
            uxfndPropietario.ProcSelect = IsNullOrNothing(dtTmp.Rows(0).Item("ProcedimientoSelect"), "") 'buscamos la información según la tabla del tipo de propietario
            sFormulario = IsNullOrNothing(dtTmp.Rows(0).Item("Formulario"), "")
        Else
            uxfndPropietario.ProcSelect = String.Empty
            sFormulario = String.Empty
        End If
        'EL USUARIO DEBERÁ ESCOGER EL PROPIETARIO FINAL: UNA PERSONA, UN GRUPO O UN EQUIPO INFORMÁTICO,
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        'llamar al formulario correspondiente del tipo de propietario
        If IsNullOrNothing(sFormulario, "") <> "" Then
            Try
                Dim iPunto As Integer
                Dim frmBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda20
                Dim formOB As System.Runtime.Remoting.ObjectHandle
                Dim assName As String = String.Empty
                ' Example: for "A.B.Form", InStrRev returns 4, so assName is "A.B" and the full
                ' name is used as the type name. With no dot, assName stays empty.
                iPunto = InStrRev(sFormulario, ".")
                If iPunto <> 0 Then
                    assName = Mid(sFormulario, 1, iPunto - 1)
                End If
                Dim formName As String = Mid(sFormulario, iPunto + 1, sFormulario.Length - iPunto)
                formOB = Activator.CreateInstance(assName, sFormulario)
                ' The unwrapped object is assigned to the search form type; a failed conversion
                ' throws and is logged.
                frmBusqueda = formOB.Unwrap
                frmBusqueda.ModoSeleccion = True
                ' The selection is read only after the modal dialog closes.
                frmBusqueda.ShowDialog()
                uxfndPropietario.TextoTextBox = frmBusqueda.NombreRegistroSeleccionado
                uxfndPropietario.Valor = frmBusqueda.IdRegistroSeleccionado
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here after its values are read.
                frmBusqueda.Dispose()
            Catch ex As Exception
                Log(ex, Me)
            End Try
        End If

    End Sub
End Class
