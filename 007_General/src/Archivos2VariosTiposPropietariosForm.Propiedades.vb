' Declares part of a search form: date-range filter controls for file and record dates, plus a
' public list of owners that the form holds.
Imports Recursos
Imports System.Windows.Forms
Imports Recursos.Carpetas
Imports Recursos.ModuloArchivos


Partial Public Class Archivos2VariosTiposPropietariosForm
    Inherits Comun.ControlUX.GalvaraFormBusqueda20

#Region "Controles"

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these filters'
    ''' events.
    ''' </summary>
    Protected WithEvents uxfltFechaModificacionArchivo As Recursos.FiltroDateDesdeHasta
    Protected WithEvents uxfltFechaCreacionArchivo As Recursos.FiltroDateDesdeHasta
    Protected WithEvents uxpckFechaModificacionRegistro As Recursos.FiltroDateDesdeHasta
    Protected WithEvents uxpckFechaCreacionRegistro As Recursos.FiltroDateDesdeHasta

#End Region

#Region "Atributos"

#End Region

#Region "Propiedades"
    ''' <summary>
    ''' An auto-implemented property, so it stays Nothing until a caller assigns a list.
    ''' </summary>
    Public Property PropietariosArchivos As List(Of Propietario)
#End Region

End Class
