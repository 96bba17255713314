Imports System.Data.SqlClient

Namespace Comun
    Partial Public Module Datos
        ''' <summary>Links between columns (campo) and procedure parameters, with the value to send
        ''' when it is not read from a row; Clave marks the record's key, which an insert gives back.</summary>
        Public Class Peticion
            Public Property Campo As String
            Public Property Parametro As String
            Public Property Valor As Object
            Public Property TieneValor As Boolean
            Public Property Clave As Boolean

            Public Sub New(ByVal campo As String, ByVal parametro As String)
                Me.Campo = campo
                Me.Parametro = parametro
            End Sub
        End Class

        ''' <summary>Saves a screen's data: its linked values, or each changed row of DataSource, through
        ''' the insert, update and delete procedures.</summary>
        Public Class GestorEnlaces
            Inherits List(Of Peticion)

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

            Public Overloads Function Add(ByVal campo As String, ByVal parametro As String, Optional ByVal tipo As Object = Nothing) As Peticion
                Dim enlace As Peticion = Find(Function(e) String.Equals(e.Parametro, parametro, StringComparison.OrdinalIgnoreCase))
                If enlace Is Nothing Then
                    enlace = New Peticion(campo, parametro)
                    MyBase.Add(enlace)
                End If
                If TypeOf tipo Is Boolean Then enlace.Clave = CBool(tipo)
                Return enlace
            End Function

            ''' <summary>The parameters of one call: each link's value (or the row's column) and the extra ones.</summary>
            Public Function CogeParametros(ByVal fila As DataRow) As GestorParametros
                Dim parametros As New GestorParametros
                For Each enlace As Peticion In Me
                    If String.IsNullOrEmpty(enlace.Parametro) Then Continue For
                    If enlace.Clave AndAlso fila IsNot Nothing AndAlso fila.RowState = DataRowState.Added Then
                        parametros.Add(enlace.Parametro, 0, ParameterDirection.InputOutput)
                    ElseIf enlace.Valor IsNot Nothing OrElse fila Is Nothing Then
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
                If RellenarPrimerRegistro Then RellenaPrimerRegistro()
                For Each fila As DataRow In DataSource.Rows.Cast(Of DataRow)().ToList()
                    Select Case fila.RowState
                        Case DataRowState.Added : If Not String.IsNullOrEmpty(ProcedimientoInsert) Then Inserta(fila)
                        Case DataRowState.Modified : If Not String.IsNullOrEmpty(ProcedimientoUpdate) Then Execute(ProcedimientoUpdate, CogeParametros(fila))
                        Case DataRowState.Deleted : If Not String.IsNullOrEmpty(ProcedimientoDelete) Then Execute(ProcedimientoDelete, CogeParametros(fila))
                    End Select
                Next
                DataSource.AcceptChanges()
            End Sub

            ''' <summary>Inserts the row and puts the new key that the insert gives back into it.</summary>
            Private Sub Inserta(ByVal fila As DataRow)
                Dim parametros As GestorParametros = CogeParametros(fila)
                Execute(ProcedimientoInsert, parametros)
                For Each enlace As Peticion In FindAll(Function(e) e.Clave AndAlso fila.Table.Columns.Contains(e.Campo))
                    fila(enlace.Campo) = parametros(enlace.Parametro).Value
                Next
            End Sub

            ''' <summary>Writes the links' values into the first row (a new one if there is none), so that it is saved.</summary>
            Private Sub RellenaPrimerRegistro()
                If DataSource.Rows.Count = 0 Then DataSource.Rows.Add(DataSource.NewRow())
                Dim fila As DataRow = DataSource.Rows(0)
                For Each enlace As Peticion In FindAll(Function(e) e.Valor IsNot Nothing AndAlso DataSource.Columns.Contains(e.Campo))
                    fila(enlace.Campo) = enlace.Valor
                Next
                If fila.RowState = DataRowState.Unchanged Then fila.SetModified()
            End Sub
        End Class
    End Module
End Namespace
