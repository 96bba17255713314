Imports Recursos.Varios
Imports Recursos.Cadenas
Imports Recursos.Formularios
Imports Recursos.Constantes
Imports Recursos.Datos
Imports Recursos.Comun.ControlUX

Partial Public Class ContactosForm
    Inherits GalvaraFormBusqueda20

#Region "Windows Form Designer generated code "
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' The getter and setter only pass the value through. Setting it raises nothing and refreshes
    ''' no control, so a change shows only where other code reads the property again.
    ''' </summary>
    Public Property IdTipoPropietario_Asociado() As Integer
        Get
            Return _IdTipoPropietario_Asociado
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario_Asociado = value
        End Set
    End Property
    ''' <summary>
    ''' Like the property above, this stores the value as given with no range check, so zero,
    ''' negative or repeated values are all kept unchanged.
    ''' </summary>
    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario_Realizador = value
        End Set
    End Property
    ''' <summary>
    ''' Each setter writes only its own field, so setting this leaves IdTipoPropietario_Asociado as
    ''' it was, and callers must set both when the pair should change together.
    ''' </summary>
    Public Property IdPropietario_Asociado() As Integer
        Get
            Return _IdPropietario_Asociado
        End Get
        Set(ByVal value As Integer)
            _IdPropietario_Asociado = value
        End Set
    End Property
    ''' <summary>
    ''' Independent of IdTipoPropietario_Realizador in the same way: assigning one never updates the
    ''' other.
    ''' </summary>
    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get
        Set(ByVal value As Integer)
            _IdPropietario_Realizador = value
        End Set
    End Property
    ''' <summary>
    ''' Writes only its own field, so IdPropietario_Asociado and IdPropietario_Realizador keep their
    ''' values when this changes.
    ''' </summary>
    Public Property IdPropietario_Subasociado() As Integer
        Get
            Return _IdPropietario_Subasociado
        End Get
        Set(ByVal value As Integer)
            _IdPropietario_Subasociado = value
        End Set
    End Property
    Public Property IdTipoPropietario_PersonaContacto() As Integer
        Get
            Return _IdTipoPropietario_PersonaContacto
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario_PersonaContacto = value
        End Set
    End Property
    ''' <summary>
    ''' Same pass-through as the other owner ids; the setter does no lookup, so an id with no
    ''' matching record is still stored.
    ''' </summary>
    Public Property IdPropietario_PersonaContacto() As Integer
        Get
            Return _IdPropietario_PersonaContacto
        End Get
        Set(ByVal value As Integer)
            _IdPropietario_PersonaContacto = value
        End Set
    End Property
    Public Property IdTipoPropietarioArchivo() As Integer
        Get
            Return _IdTipoPropietarioArchivo
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietarioArchivo = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the value with no check against IdTipoPropietarioArchivo; keeping the two consistent
    ''' is up to the code that sets them.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietarioArchivosTipos
        End Get
        Set(ByVal value As Integer)
            _IdCampoEspecificoTipoPropietarioArchivosTipos = value
        End Set
    End Property
    Public Property IdCampoEspecificoTipoPropietario_Contactos() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_Contactos
        End Get
        Set(ByVal value As Integer)
            _IdCampoEspecificoTipoPropietario_Contactos = value
        End Set
    End Property
    Public Property IdCampoEspecificoTipoPropietario_TipoContacto() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_TipoContacto
        End Get
        Set(ByVal value As Integer)
            _IdCampoEspecificoTipoPropietario_TipoContacto = value
        End Set
    End Property
#End Region

#Region "Version formulario incrustado"
    ''' <summary>
    ''' The setter only stores the flag and changes no control or window setting, so it has an
    ''' effect only where other code reads it, and it must be set before that read.
    ''' </summary>
    Public Property EsFormularioIncrustado() As Boolean
        Get
            Return _EsFormularioIncrustado
        End Get
        Set(ByVal value As Boolean)
            _EsFormularioIncrustado = value
        End Set
    End Property

    ''' <summary>
    ''' Plain stored flag: changing it re-runs no search and regroups nothing by itself.
    ''' </summary>
    Public Property ConAgrupados() As Boolean
        Get
            Return _ConAgrupados
        End Get
        Set(ByVal value As Boolean)
            _ConAgrupados = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with nothing raised on change, so a value set after other code has read it
    ''' is not seen by that earlier read.
    ''' </summary>
    Public Property Pendientes() As Boolean
        Get
            Return _Pendientes
        End Get
        Set(ByVal value As Boolean)
            _Pendientes = value
        End Set
    End Property
#End Region

#Region "Propiedades llamadas centralita"
    ''' <summary>
    ''' Kept as given with no validation; zero is stored like any other Integer.
    ''' </summary>
    Public Property IdLlamadaCentralita() As Integer
        Get
            Return _IdLlamadaCentralita
        End Get
        Set(ByVal value As Integer)
            _IdLlamadaCentralita = value
        End Set
    End Property
#End Region

End Class
