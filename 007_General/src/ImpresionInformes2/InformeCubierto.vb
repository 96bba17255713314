Imports System.Collections.Generic

Namespace ImpresionInformes2

''' <summary>
''' A report definition bound to the records it covers, plus whatever writing it produced: a file
''' location or an in-memory object, depending on the writer.
''' </summary>
Public Class InformeCubierto

#Region " Atributos "

    Private myInformeBase As InformeBase
    ''' <summary>
    ''' The external writing path rejects more than one record, and CogerParametros takes parameter
    ''' values from the first record only.
    ''' </summary>
    Private myListDataRow As List(Of DataRow)
    Private myFileInfo As IO.FileInfo
    Private myObjetoEscritoEnMemoria As Object

#End Region

#Region " Propiedades "

    Public ReadOnly Property InformeBase As InformeBase
        Get
            Return myInformeBase
        End Get
    End Property

    Public ReadOnly Property ListaRegistros As List(Of DataRow)
        Get
            Return myListDataRow
        End Get
    End Property

    Public ReadOnly Property FileInfo As IO.FileInfo
        Get
            Return myFileInfo
        End Get
    End Property

    Public ReadOnly Property ObjetoEscritoEnMemoria As Object
        Get
            Return myObjetoEscritoEnMemoria
        End Get
    End Property

#End Region

#Region " Métodos "

    ''' <summary>
    ''' Replaces FileInfo with one for the given path; IO.FileInfo throws on a null or empty path.
    ''' </summary>
    Public Sub EstablecerRutaArchivo(ByVal ruta As String)
        Dim fileInfo As New IO.FileInfo(ruta)
        myFileInfo = fileInfo
    End Sub

    ''' <summary>
    ''' Stores the object produced by a writer whose EscribeEnMemoria is True.
    ''' </summary>
    Public Sub EstablecerObjetoEscritoEnMemoria(ByRef objeto As Object)
        myObjetoEscritoEnMemoria = objeto
    End Sub

#End Region

#Region " Constructores "

    Public Sub New(ByRef informeBase As InformeBase, ByRef listaRegistros As List(Of DataRow))
        myInformeBase = informeBase
        Me.myListDataRow = listaRegistros
    End Sub

#End Region

End Class

End Namespace
