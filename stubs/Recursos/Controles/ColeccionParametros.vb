Imports System.Data.SqlClient

''' <summary>The parameters a control sends to its ProcSelect: the designers add SqlParameters,
''' the code reads them by position or name, or works on them as a GestorParametros.</summary>
Public Class ColeccionParametros
    Public ReadOnly Property Parametros As New Comun.Datos.GestorParametros

    Public Sub Add(ByVal parametro As SqlParameter)
        Parametros(parametro.ParameterName) = parametro
    End Sub

    Default Public ReadOnly Property Item(ByVal indice As Integer) As SqlParameter
        Get
            Return Parametros.Values.ElementAt(indice)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal nombre As String) As SqlParameter
        Get
            Return Parametros(nombre)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return Parametros.Count
        End Get
    End Property

    Public Sub Clear()
        Parametros.Clear()
    End Sub
End Class
