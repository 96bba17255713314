#Region " Imports "

Option Explicit On

Imports Recursos
Imports Comunes.InvocadorFormularios

#End Region

Partial Public Class ContactosConArbolForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Propiedades "

    ''' <summary>
    ''' The setter only stores the value, with no check and no refresh, so changing it leaves the
    ''' grid and the filters as they are. The same holds for every Id property below.
    ''' </summary>
    Public Property IdTipoPropietario_Asociado() As Integer
        Get
            ' The getter hands back the stored field unchanged, so a read right after a write
            ' returns exactly the value written and computes nothing.
            Return _IdTipoPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Asociado = Value
        End Set
    End Property

    ''' <summary>
    ''' The type Id and owner Id for the Realizador side are two independent properties, and nothing
    ''' here keeps them in step; a caller changing one must also set the other if the two are to
    ''' match.
    ''' </summary>
    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Realizador = Value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with IdTipoPropietario_Asociado in the same way: the two can be set in any order, and
    ''' neither overwrites the other.
    ''' </summary>
    Public Property IdPropietario_Asociado() As Integer
        Get
            Return _IdPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Asociado = Value
        End Set
    End Property

    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Realizador = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Asociado and Realizador owners, this one has no companion type property in this
    ''' class, so only its Id is kept.
    ''' </summary>
    Public Property IdPropietario_Subasociado() As Integer
        Get
            Return _IdPropietario_Subasociado
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Subasociado = Value
        End Set
    End Property

    ''' <summary>
    ''' The PersonaContacto pair follows the same rule as the other type and owner pairs: there are
    ''' two separate fields, and each is set on its own.
    ''' </summary>
    Public Property IdTipoPropietario_PersonaContacto() As Integer
        Get
            Return _IdTipoPropietario_PersonaContacto
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_PersonaContacto = Value
        End Set
    End Property

    Public Property IdPropietario_PersonaContacto() As Integer
        Get
            Return _IdPropietario_PersonaContacto
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_PersonaContacto = Value
        End Set
    End Property

    ''' <summary>
    ''' This property and the three IdCampoEspecifico properties below each keep their own Integer
    ''' with no link between them, so setting one never changes another.
    ''' </summary>
    Public Property IdTipoPropietarioArchivo() As Integer
        Get
            Return _IdTipoPropietarioArchivo
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietarioArchivo = Value
        End Set
    End Property

    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietarioArchivosTipos
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietarioArchivosTipos = Value
        End Set
    End Property

    Public Property IdCampoEspecificoTipoPropietario_Contactos() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_Contactos
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietario_Contactos = Value
        End Set
    End Property

    Public Property IdCampoEspecificoTipoPropietario_TipoContacto() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_TipoContacto
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietario_TipoContacto = Value
        End Set
    End Property

    ''' <summary>
    ''' Like the Id properties, this and the following flags are plain stored values; setting one
    ''' raises no event and triggers no search by itself.
    ''' </summary>
    Public Property EsFormularioIncrustado() As Boolean
        Get
            ' As a Boolean, the flag holds only True or False, and writing the same value again
            ' leaves the state as it was.
            Return _EsFormularioIncrustado
        End Get
        Set(ByVal Value As Boolean)
            _EsFormularioIncrustado = Value
        End Set
    End Property

    Public Property ConAgrupados() As Boolean
        Get
            ' The Me qualifier refers to the same instance field that the other properties reach
            ' without it, so the two spellings behave alike.
            Return Me._ConAgrupados
        End Get
        Set(ByVal Value As Boolean)
            Me._ConAgrupados = Value
        End Set
    End Property

    Public Property Pendientes() As Boolean
        Get
            Return Me._Pendientes
        End Get
        Set(ByVal Value As Boolean)
            Me._Pendientes = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored without any check, so zero or a negative number is kept exactly as given.
    ''' </summary>
    Public Property IdLlamadaCentralita() As Integer
        Get
            Return _IdLlamadaCentralita
        End Get
        Set(ByVal Value As Integer)
            ' Each assignment overwrites any earlier value, so the last write made before a reader
            ' uses the property is the one that counts.
            _IdLlamadaCentralita = Value
        End Set
    End Property

#End Region

#Region " Eventos "

#End Region

End Class
