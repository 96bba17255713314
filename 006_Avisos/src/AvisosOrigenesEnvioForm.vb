''' <summary>Lista de los orígenes de envío de los avisos (up_av_OrigenesEnvio_*).</summary>
Public Class AvisosOrigenesEnvioForm
    Inherits AvisosListaForm

    Public Sub New()
        MyBase.New("Orígenes de envío", "OrigenesEnvio", {"IdOrigenEnvio", "", "Descripcion", "Descripción", "Nombre", "Nombre"}, Function() New AvisosOrigenesEnvioModiForm)
    End Sub
End Class
