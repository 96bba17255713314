Imports Recursos.Comun

''' <summary>
''' The chart of accounts of a company's fiscal years as a tree: one node a year, and under it each
''' account below the one whose code begins its own (up_cb_CuentasContables_Select).
''' </summary>
Public Class ContabilidadArbolDeCuentasForm
    Inherits Form

    Friend WithEvents uxtrv As New TreeView With {.Name = "uxtrv", .Dock = DockStyle.Fill}

    Public Property IdSociedad As Integer
    ''' <summary>The ids of the fiscal years, separated by commas.</summary>
    Public Property CadenaIdsEjercicios As String

    Public Sub New()
        Text = "Árbol de cuentas contables"
        Size = New Size(520, 560)
        Controls.Add(uxtrv)
    End Sub

    Private Sub ContabilidadArbolDeCuentasForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            For Each idEjercicio As String In If(CadenaIdsEjercicios, String.Empty).Split(","c).Where(Function(i) i.Trim() <> String.Empty)
                Dim parametros As New Datos.GestorParametros
                parametros.Add("@IdSociedad", IdSociedad)
                parametros.Add("@IdEjercicio", CInt(idEjercicio))
                Dim cuentas As DataTable = Datos.Select("up_cb_CuentasContables_Select", parametros)
                Dim ejercicio As TreeNode = uxtrv.Nodes.Add(If(cuentas.Columns.Contains("Ejercicio") AndAlso cuentas.Rows.Count > 0, CStr(cuentas.Rows(0)("Ejercicio")), idEjercicio))
                Dim ramas As New List(Of TreeNode)
                For Each cuenta As DataRow In cuentas.Rows.Cast(Of DataRow)().OrderBy(Function(r) CStr(r("CodigoCuenta")))
                    Dim codigo As String = CStr(cuenta("CodigoCuenta"))
                    Dim padre As TreeNode = ramas.LastOrDefault(Function(n) codigo.StartsWith(CStr(n.Tag)))
                    Dim nodo As TreeNode = If(padre Is Nothing, ejercicio.Nodes, padre.Nodes).Add(codigo & " " & Convert.ToString(cuenta("Nombre")))
                    nodo.Tag = codigo
                    ramas.Add(nodo)
                Next
                ejercicio.Expand()
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
