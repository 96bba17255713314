Imports Recursos.Comun.Datos

''' <summary>Lista de los remitentes de un tipo de envío (up_av_Remitentes_Select), para elegir uno.</summary>
Public Class AvisosRemitentesForm
    Inherits AvisosListaForm

    ''' <summary>Tipo de envío de los remitentes que se muestran; 0, todos.</summary>
    Public Property IdTipoEnvio As Integer

    Public Sub New()
        MyBase.New("Remitentes", "Remitentes", {"IdRemitente", "", "Cuenta", "Remitente", "TipoEnvio", "Tipo de envío"}, Nothing)
    End Sub

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
        If IdTipoEnvio <> 0 Then parametros.Add("@IdTipoEnvio", IdTipoEnvio)
    End Sub
End Class
