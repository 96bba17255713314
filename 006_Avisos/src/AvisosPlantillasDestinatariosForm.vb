''' <summary>Lista de las plantillas de destinatarios de los avisos (up_av_PlantillasDestinatarios_*).</summary>
Public Class AvisosPlantillasDestinatariosForm
    Inherits AvisosListaForm

    Public Sub New()
        MyBase.New("Plantillas de destinatarios", "PlantillasDestinatarios", {"IdPlantillaDestinatario", "", "Nombre", "Nombre", "DireccionesDestinatarios", "Destinatarios"}, Function() New AvisosPlantillasDestinatariosModiForm)
    End Sub
End Class
