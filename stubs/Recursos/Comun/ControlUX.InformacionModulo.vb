' Holds plain auto-properties with no logic: settings for a screen's attached modules, a pairing
' of a control with its tool-tip text, and the members a screen whose records a finder can pick
' must expose (selection mode, picked id and name, showing, and a completion event).
Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Settings of a module attached to a screen (files, notices, reports, notes…),
        ''' set by the screens' designers.</summary>
        Public Class InformacionModulo
            Public Property NombreMostrarModuloArchivos As String
            Public Property NombreValorModuloArchivos As String
            ''' <summary>What the files button does, when the screen gives its own action.</summary>
            Public Property Delegado As ModuloArchivos.GestorArchivos2.AccionDelegate
            Public Property ListaPropiedadesArchivoForm As Object
            Public Property AltoGrids As Integer
            Public Property IdTipoPropietario As Integer
            Public Property ModuloArchivosActivo As Boolean
            Public Property ProcSelectArbolConsulta As String
            Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
            Public Property UsarPanel As Boolean
            Public Property VerArbolConsulta As Boolean
            Public Property CampoCadenaParaAñadirATitulo As String
            Public Property CampoEmail As String
            Public Property CampoSms As String
            Public Property NombreOrigenEnvio As String
            Public Property CampoIdPropietario As String
            Public Property ModuloAvisosActivo As Boolean
            Public Property IdCampoEspecificoTipoPropietario As Integer
            Public Property ModuloCamposEscpecificosActivo As Boolean
            Public Property CadenaValoresFiltro As String
            Public Property CampoID As String
            Public Property ModuloActivo As Boolean
            Public Property MarcadorActivo As KeyValuePair(Of Integer, String)
            Public Property ProcecimientoSelect As String
            Public Property GridDetalles As Object
            Public Property Cargado As Boolean
            Public Property NombreGridDetallesClaseModi As String
            Public Property ModuloDetallesActivo As Boolean
            Public Property MostrarColumnasLink As Boolean
            Public Property PosicionColumnaLupa As Integer
            Public Property ToolTipText As String
            Public Property CampoIdentificador As String
            Public Property FiltroComboSociedad As Object
            Public Property IdOrigenImpresion As Integer
            Public Property ModuloInformesActivo As Boolean
            Public Property ConcatenarCampoValorId As Boolean
            Public Property MostrarOpcionesInformesPersonalizados As Boolean
            Public Property UsarVersion2 As Boolean
            Public Property CampoDescripcionRegistro As String
            Public Property CampoIdIdentidad As String
            Public Property CampoIdRegistro As String
            Public Property CampoIdSociedad As String
            Public Property IconosLLamativos As Boolean
            Public Property NumeroObservaciones As Integer
        End Class

        ''' <summary>A tool tip that a screen's designer gives to one of its controls.</summary>
        Public Class ToolTipRow
            Public Property Control As Control
            Public Property Texto As String
        End Class

        ''' <summary>A screen whose records can be picked by another screen's finder.</summary>
        Public Interface IRegistroSeleccionable
            Delegate Sub AsignacionCompletadaEventHandler(ByVal sender As Object, ByVal e As EventArgs)
            Property ModoSeleccion As Boolean
            ReadOnly Property IdRegistroSeleccionado As Integer
            ''' <summary>The picked value as it is, for records whose key is not a number.</summary>
            ReadOnly Property IdRegistroSeleccionadoObject As Object
            ReadOnly Property NombreRegistroSeleccionado As String
            Property MdiParent As Form
            Sub Show()
            Function ShowDialog() As DialogResult
            Event AsignacionCompletada As AsignacionCompletadaEventHandler
        End Interface
    End Module
End Namespace
