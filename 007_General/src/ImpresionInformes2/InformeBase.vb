Namespace ImpresionInformes2

''' <summary>
''' Pairs a report file with its configuration row; EscritorInforme reads the extension from
''' FileInfo and columns such as FuncionExterna, IdInforme, Ensamblado, Clase and Funcion from
''' DataRow.
''' </summary>
Public Class InformeBase

#Region " Atributos "

    Private myDataRow As DataRow
    Private myFileInfo As IO.FileInfo

#End Region

#Region " Propiedades "

    Public ReadOnly Property DataRow As DataRow
        Get
            Return myDataRow
        End Get
    End Property

    Public ReadOnly Property FileInfo As IO.FileInfo
        Get
            Return myFileInfo
        End Get
    End Property

#End Region

#Region " Constructores "

    Public Sub New(ByRef fileInfo As IO.FileInfo, ByRef dataRow As DataRow)
        myFileInfo = fileInfo
        myDataRow = dataRow
    End Sub

#End Region

End Class

End Namespace
