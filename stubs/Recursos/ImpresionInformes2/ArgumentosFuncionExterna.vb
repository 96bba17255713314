Namespace ImpresionInformes2
    ''' <summary>What a report's external function receives: the records to print, the path to write to,
    ''' and whether to write in memory (then it leaves its result in ObjetoEscritoEnMemoria).</summary>
    Public Class ArgumentosFuncionExterna
        Private ReadOnly myListDataRow As List(Of DataRow)
        Private ReadOnly sRuta As String
        Private ReadOnly bEscribirEnMemoria As Boolean

        Public Sub New(ByRef listaRegistros As List(Of DataRow), ByVal ruta As String, ByVal escribirEnMemoria As Boolean)
            myListDataRow = listaRegistros
            sRuta = ruta
            bEscribirEnMemoria = escribirEnMemoria
        End Sub

        Public ReadOnly Property ListaRegistros As List(Of DataRow)
            Get
                Return myListDataRow
            End Get
        End Property

        Public ReadOnly Property Ruta As String
            Get
                Return sRuta
            End Get
        End Property

        Public ReadOnly Property EscribirEnMemoria As Boolean
            Get
                Return bEscribirEnMemoria
            End Get
        End Property

        Public Property ObjetoEscritoEnMemoria As Object
    End Class
End Namespace
