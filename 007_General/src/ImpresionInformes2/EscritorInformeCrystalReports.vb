Namespace ImpresionInformes2

''' <summary>
''' Writer for .rpt reports that produces its output in memory: EscribeEnMemoria is True, so after
''' an external function the report receives ObjetoEscritoEnMemoria instead of a new file path.
''' </summary>
Public Class EscritorInformeCrystalReports

    Inherits EscritorInforme

#Region " Propiedades "

    Public Overrides ReadOnly Property EscribeEnMemoria() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " Constructores "

    Public Sub New(ByRef objetoImpresion As ImpresionInformes2)
        MyBase.New(objetoImpresion)
        myExtensionesSoportadas.Add(".rpt")
    End Sub

#End Region

#Region "Métodos"

    Protected Overrides Sub EscribirInterno(ByRef informe As InformeCubierto)

    End Sub

#End Region


End Class

End Namespace
