Imports System.Data.SqlClient

Namespace Comun
    Partial Public Module Datos
        ''' <summary>Links between columns (campo) and procedure parameters, with the value to send
        ''' when it is not read from a row.</summary>
        Public Class Enlace
            Public Property Campo As String
            Public Property Parametro As String
            Public Property Valor As Object
            Public Property TieneValor As Boolean

            Public Sub New(ByVal campo As String, ByVal parametro As String)
                Me.Campo = campo
                Me.Parametro = parametro
            End Sub
        End Class

        ''' <summary>Saves a screen's data: its linked values, or each changed row of DataSource, through
        ''' the insert, update and delete procedures.</summary>
        Public Class GestorEnlaces
            Inherits List(Of Enlace)

            Public Enum TipoParametrosExtra
                Fijo
                Automatica
                PorValor
                Insert
                Update
                ParaUpdateInsert
                AsignacionParametroNombre
                PredeterminadoRellenar
                TodosLosCampos
            End Enum

            Public Property ParametrosExtra As New GestorParametros
            Public Property ProcedimientoInsert As String
            Public Property ProcedimientoUpdate As String
            Public Property ProcedimientoDelete As String
            Public Property DataSource As DataTable
            Public Property AsignacionParametrosExtra As TipoParametrosExtra
            Public Property RellenarPrimerRegistro As Boolean

            Public Sub New()
            End Sub

            Public Sub New(ByVal origen As DataTable)
                DataSource = origen
            End Sub

            Public Overloads Function Add(ByVal campo As String, ByVal parametro As String, Optional ByVal tipo As Object = Nothing) As Enlace
                Dim enlace As Enlace = Find(Function(e) String.Equals(e.Parametro, parametro, StringComparison.OrdinalIgnoreCase))
                If enlace Is Nothing Then
                    enlace = New Enlace(campo, parametro)
                    MyBase.Add(enlace)
                End If
                Return enlace
            End Function

            ''' <summary>The parameters of one call: each link's value (or the row's column) and the extra ones.</summary>
            Public Function CogeParametros(ByVal fila As DataRow) As GestorParametros
                Dim parametros As New GestorParametros
                For Each enlace As Enlace In Me
                    If String.IsNullOrEmpty(enlace.Parametro) Then Continue For
                    If enlace.Valor IsNot Nothing OrElse fila Is Nothing Then
                        parametros.Add(enlace.Parametro, enlace.Valor)
                    ElseIf fila.Table.Columns.Contains(enlace.Campo) Then
                        parametros.Add(enlace.Parametro, fila(enlace.Campo, If(fila.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)))
                    End If
                Next
                For Each p As SqlParameter In ParametrosExtra.Values
                    parametros.Add(p.ParameterName, p.Value)
                Next
                Return parametros
            End Function

            ''' <summary>Runs insert, update or delete for each changed row of DataSource.</summary>
            Public Sub Actualiza()
                If DataSource Is Nothing Then Return
                For Each fila As DataRow In DataSource.Rows.Cast(Of DataRow)().ToList()
                    Select Case fila.RowState
                        Case DataRowState.Added : If Not String.IsNullOrEmpty(ProcedimientoInsert) Then Execute(ProcedimientoInsert, CogeParametros(fila))
                        Case DataRowState.Modified : If Not String.IsNullOrEmpty(ProcedimientoUpdate) Then Execute(ProcedimientoUpdate, CogeParametros(fila))
                        Case DataRowState.Deleted : If Not String.IsNullOrEmpty(ProcedimientoDelete) Then Execute(ProcedimientoDelete, CogeParametros(fila))
                    End Select
                Next
                DataSource.AcceptChanges()
            End Sub
        End Class
    End Module
End Namespace
