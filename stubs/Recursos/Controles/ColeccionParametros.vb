Imports System.Data.SqlClient

''' <summary>The parameters that a control sends to its ProcSelect: added in the designer as
''' SqlParameter objects, read by position, or by name through Parametros.</summary>
Public Class ColeccionParametros
    Public ReadOnly Property Parametros As New Comun.Datos.GestorParametros

    Public Function Add(ByVal parametro As SqlParameter) As SqlParameter
        Parametros(parametro.ParameterName) = parametro
        Return parametro
    End Function

    Default Public ReadOnly Property Item(ByVal indice As Integer) As SqlParameter
        Get
            Return Parametros.Values.ElementAt(indice)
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
