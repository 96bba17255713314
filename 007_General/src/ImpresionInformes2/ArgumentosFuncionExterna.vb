Imports System.Collections.Generic

Namespace ImpresionInformes2

Public Class ArgumentosFuncionExterna

#Region " Atributos "

    Private myListDataRow As List(Of DataRow)
    Private sRuta As String
    Private bEscribirEnMemoria As Boolean

#End Region

#Region " Propiedades "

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

    ''' <summary>
    ''' Este objeto se establecerá en el caso de que el escritor lo exija y que EsribirEnMemoria sea cierto
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ObjetoEscritoEnMemoria As Object

#End Region

#Region " Constructores "

    Public Sub New(ByRef listaRegistros As List(Of DataRow), ByVal ruta As String, ByVal escribirEnMemoria As Boolean)
        myListDataRow = listaRegistros
        sRuta = ruta
        bEscribirEnMemoria = escribirEnMemoria
    End Sub

#End Region

End Class

End Namespace
