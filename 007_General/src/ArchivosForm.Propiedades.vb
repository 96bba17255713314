' Exposes the search form's configurable state as properties over private backing fields: the
' owner whose files are shown, how and where a file is saved, and which assign and unassign
' options are visible. The owner id setters check MostrarNoAsignados, so callers should set that
' flag before the ids, because while it is True the ids go to separate not-assigned fields. It
' also declares the date range filters and child forms whose events this form can handle.
Imports Recursos
Imports Recursos.DAConsultas
Imports Recursos.ModuloArchivos

Partial Public Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' From/to date filters on file dates; WithEvents lets this form handle their events through
    ''' Handles clauses.
    ''' </summary>
    Protected WithEvents uxfltFechaModificacionArchivo As Recursos.FiltroDateDesdeHasta
    Protected WithEvents uxfltFechaCreacionArchivo As Recursos.FiltroDateDesdeHasta
    ''' <summary>
    ''' Same from/to date filter type, used here for record dates.
    ''' </summary>
    Protected WithEvents uxpckFechaModificacionRegistro As Recursos.FiltroDateDesdeHasta
    Protected WithEvents uxpckFechaCreacionRegistro As Recursos.FiltroDateDesdeHasta

#Region "DataGridViewColumns"

#End Region    '"DataGridViewColumns"

    ''' <summary>
    ''' Child forms kept in WithEvents fields so this form can react to their events.
    ''' </summary>
    Private WithEvents myVisualizador As VisualizadorForm
    Private WithEvents myArchivoCopiarOtroPropietarioModiForm As ArchivoCopiarOtroPropietarioModiForm
    Private WithEvents myArchivosModiForm As ArchivosModiForm

#Region "POPIEDADES"

#Region "DE PROPIETARIO"

    ''' <summary>
    ''' The getter always returns iIdTipoPropietario, so a value set while MostrarNoAsignados is
    ''' True is not read back through this property.
    ''' </summary>
    Public Property IdTipoPropietario() As Integer
        Get
            Return Me.iIdTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            ' With the flag True, setting 5 stores 5 in iIdTipoPropietarioNoAsignado and leaves
            ' iIdTipoPropietario unchanged.
            If bMostrarNoAsignados Then
                Me.iIdTipoPropietarioNoAsignado = Value
            Else
                Me.iIdTipoPropietario = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same routing as IdTipoPropietario: the getter reads only iIdPropietario.
    ''' </summary>
    Public Property IdPropietario() As Integer
        Get
            Return Me.iIdPropietario
        End Get
        Set(ByVal Value As Integer)
            If bMostrarNoAsignados Then
                Me.iIdPropietarioNoAsignado = Value
            Else
                Me.iIdPropietario = Value
            End If
        End Set
    End Property

    Public Property NombrePropietario() As String
        Get
            Return Me.sNombrePropietario
        End Get
        Set(ByVal Value As String)
            Me.sNombrePropietario = Value
        End Set
    End Property

#End Region  'DE PROPIETARIO

#Region "DE COMPORTAMIENTO DE GRABACION"

    Public Property ModoGuardado() As TipoModoGuardado
        Get
            Return Me.tModoGuardado
        End Get
        Set(ByVal Value As TipoModoGuardado)
            Me.tModoGuardado = Value
        End Set
    End Property

    Public Property ModoGuardadoEnabled() As Boolean
        Get
            Return Me.bModoGuardadoEnabled
        End Get
        Set(ByVal Value As Boolean)
            Me.bModoGuardadoEnabled = Value
        End Set
    End Property    'ModoGuardadoEnabled

    Public Property RutaDestino() As String
        Get
            Return Me.sRutaDestino
        End Get
        Set(ByVal Value As String)
            Me.sRutaDestino = Value
        End Set
    End Property    'RutaDestino

    Public Property NombreArchivo() As String
        Get
            Return Me.sNombreArchivo
        End Get
        Set(ByVal Value As String)
            Me.sNombreArchivo = Value
        End Set
    End Property

#End Region  '#Region "DE COMPORTAMIENTO DE GRABACION"

#End Region    ' "POPIEDADES"

    Public Property AsignarDesasignarArchivosVisible() As Boolean
        Get
            Return Me.bAsignarDesasignarArchivosVisible
        End Get
        Set(ByVal Value As Boolean)
            Me.bAsignarDesasignarArchivosVisible = Value
        End Set
    End Property

    Public Property AsignarPropietariosVisible() As Boolean
        Get
            Return Me.bAsignarPropietariosVisible
        End Get
        Set(ByVal Value As Boolean)
            Me.bAsignarPropietariosVisible = Value
        End Set
    End Property

    ''' <summary>
    ''' Changing this flag affects only later id writes; ids already stored stay in the field they
    ''' were written to.
    ''' </summary>
    Public Property MostrarNoAsignados() As Boolean
        Get
            Return Me.bMostrarNoAsignados
        End Get
        Set(ByVal Value As Boolean)
            Me.bMostrarNoAsignados = Value
        End Set
    End Property

End Class
