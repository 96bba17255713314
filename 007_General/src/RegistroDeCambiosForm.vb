' Configures a change-log list form built on a shared base form. It passes the New, View and
' Modify toolbar buttons to EliminaBotonBarra, stores the action handlers in each button's Tag,
' and leaves most data hooks empty or returning fixed values. The filters cascade: checking the
' user-type filter enables the user filter. Choosing a user type reads a stored-procedure name
' from the selected row and reloads the user filter from it.
Imports Recursos
Imports Recursos.ComboBoxI
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Public Class RegistroDeCambiosForm

    Public Overrides Sub PreInicializacion()
        Try
            ' Any exception from these calls is logged against this form instead of propagating.
            Comun.ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonNuevo)
            Comun.ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonVer)
            Comun.ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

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

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim frmAccion As New Recursos.Comun.ControlUX.GalvaraFormModi20()
        Return frmAccion
    End Function

    ''' <summary>
    ''' Adds nothing to the parameters or the filter string, so both reach the caller unchanged.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so no check here ever blocks a deletion.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    Private Sub uxfltTipoUsuario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoUsuario.CheckedChanged
        If Me.uxfltTipoUsuario.Checked = True Then
            Me.uxfltUsuario.Enabled = True
        Else
            ' Unchecks before disabling so the disabled user filter cannot stay active.
            Me.uxfltUsuario.Checked = False
            Me.uxfltUsuario.Enabled = False
        End If
    End Sub

    Private Sub uxfltTipoUsuario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoUsuario.SelectedValueChanged
        Try
            Dim drCurrent As DataRow = Comun.ControlUX.CogeRegistroActual(Me.uxfltTipoUsuario.ComboBox)
            If drCurrent IsNot Nothing Then
                ' Runs the procedure once here only to read its column names. The first column
                ' becomes the value member and the second the display member, so a result with
                ' fewer than two columns throws and is logged below.
                Dim dt As DataTable = Comun.Datos.Select(drCurrent.Item("ProcedimientoSelectCompleto").ToString)
                Me.uxfltUsuario.ProcSelect = drCurrent.Item("ProcedimientoSelectCompleto").ToString
                Me.uxfltUsuario.MiembroValor = dt.Columns(0).ColumnName
                Me.uxfltUsuario.MiembroMostrar = dt.Columns(1).ColumnName
                ' Reloads only after ProcSelect and both members are set, so the list uses the new
                ' procedure and columns.
                Me.uxfltUsuario.CargaDatosAhora()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltTipoUsuario_SelectedValueChanged]")
        End Try
    End Sub
End Class
