''' <summary>Context menu of a grid.</summary>
Public Class MenuGrid
    Inherits ContextMenuStrip

    Public Sub New()
    End Sub

    Public Sub New(ByVal contenedor As System.ComponentModel.IContainer)
        MyBase.New(contenedor)
    End Sub

    Public Property Grid As DataGridView
    Public Property DataTableTodo As DataTable
    Public Property IntegrarMenuAcciones As Boolean
    Public Property ModificandoDataSource As Boolean
End Class
