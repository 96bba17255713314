' Search form for calendar user types: each toolbar button gets its action handler in its Tag, and
' a deletion check blocks removal while calendars still use the selected type. Setting
' IdTipoPropietario before the form initialises narrows the owner-type filter to that value and
' locks it. The same value is passed to every edit form the form opens.
Option Explicit On
Option Strict On
Imports Recursos.Comun.ControlBusquedaMantenimiento
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports System.Windows.Forms
Imports Recursos

Public Class CalendariosTiposUsuarioForm
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' Owner type that scopes the form; zero or less means no scoping, because PostInicializacion
    ''' acts only on positive values.
    ''' </summary>
    Private _IdTipoPropietario As Integer

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        Me.uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)

    End Sub

    Public Overrides Sub PostInicializacion()
        ' A positive id ticks the owner-type filter, sets it to that id and disables it, so the
        ' user cannot clear or change the restriction.
        If IdTipoPropietario > 0 Then
            Me.uxfltTipoPropietario.Checked = True
            Me.uxfltTipoPropietario.Valor = IdTipoPropietario
            Me.uxfltTipoPropietario.Enabled = False
        End If
    End Sub
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' The same edit form type is returned for every action, since tipoAccion is never
        ' inspected.
        Dim frmModificacion As New CalendariosTiposUsuarioModiForm

        ' Hands the owner-type scope on so the edit form works within the same restriction as this
        ' list.
        frmModificacion.IdTipoPropietario = IdTipoPropietario

        Return frmModificacion
    End Function
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function
    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Returns False when no type is selected, the selected type still has calendars assigned or
    ''' the check fails.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        Dim permitirEliminar As Boolean
        Dim rowTipoCalendario As DataRow
        Dim calendarios As DataTable

        Try
            ' Starts as allowed, and each failing check below clears it.
            permitirEliminar = True
            rowTipoCalendario = ControlUX.CogeRegistroActual(Me.uxgrd)
            If rowTipoCalendario Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
                permitirEliminar = False
            Else
                ' Looks up calendars by the selected row's id, read from the column named by
                ' NombreIdRegistro; a Nothing result counts as no calendars, while even one
                ' returned row blocks deletion.
                calendarios = Recursos.Comun.Datos.Select("up_Calendarios_Select", "@IdCalendarioTipoUsuario", rowTipoCalendario.Item(Me.NombreIdRegistro))
                If Not calendarios Is Nothing AndAlso calendarios.Rows.Count > 0 Then
                    MsgBox("Existe más de un calendario asignado al registro, no se permite su eliminación.", MsgBoxStyle.Information, "Eliminar registro.")
                    permitirEliminar = False
                End If
            End If

        Catch ex As Exception
            ' Any error while checking is logged, and deletion is refused rather than allowed.
            ControlErrores.Log(ex, Me)
            permitirEliminar = False
        End Try


        Return permitirEliminar
    End Function
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

End Class
