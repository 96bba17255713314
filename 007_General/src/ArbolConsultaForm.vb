''' <summary>
''' A tree of the records a query procedure (ProcSelectArbolConsulta) gives for the ids in CadenaIds.
''' </summary>
Public Class ArbolConsultaForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    Friend WithEvents uxArbol As New ArbolConsultas With {.Name = "uxArbol", .Dock = DockStyle.Fill}

    Public Property ProcSelectArbolConsulta As String
    Public Property CadenaIds As String

    Public Sub New()
        Text = "Árbol de consulta"
        Size = New Size(500, 500)
        Controls.Add(uxArbol)
    End Sub

    Private Sub ArbolConsultaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            uxArbol.TablaConsulta = Recursos.Comun.Datos.Select(ProcSelectArbolConsulta, "@CadenaIds", CadenaIds)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
