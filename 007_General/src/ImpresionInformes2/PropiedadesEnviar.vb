Namespace ImpresionInformes2

''' <summary>
''' Options for sending reports, each with a default: a new instance uses TipoEnvio.ConOutlook, has
''' every grouping and module flag False, has IdConfiguracionEnvios 0 and has an empty CampoEmail.
''' </summary>
Public NotInheritable Class PropiedadesEnviar

#Region "Propiedades"

    Public Property TipoEnvio As TipoEnvio = TipoEnvio.ConOutlook
    Public Property AgruparInformes As Boolean = False
    Public Property AgruparEmail As Boolean = False
    Public Property AgruparEnBlanco As Boolean = False
    Public Property IncluirAdjuntosModuloArchivos As Boolean = False
    Public Property MeterEnModuloArchivos As Boolean = False
    Public Property EnviarSinVisualizar As Boolean = False
    Public Property IdConfiguracionEnvios As Integer = 0
    Public Property CampoEmail As String = String.Empty

#End Region

#Region " Constructores "

    Public Sub New()

    End Sub

#End Region

End Class

End Namespace
