''' <summary>
''' Viewer of a report template of the Listados folder (a Crystal Reports file, whose engine is the
''' host) limited by a record selection formula: it shows the template and the selection it is asked for.
''' </summary>
Public Class ReportExternoPlantillaForm
    Inherits Form

    Private ReadOnly uxtxtInforme As New TextBox With {.Name = "uxtxtInforme", .Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill}

    ''' <summary>Path of the .rpt template.</summary>
    Public Property Ruta As String
    ''' <summary>Record selection formula, such as {vw_cf_ContratosFormacion.IdContratoFormacion} = 5.</summary>
    Public Property Filtro As String

    Public Sub New()
        Size = New Size(640, 480)
        Controls.Add(uxtxtInforme)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Text = IO.Path.GetFileNameWithoutExtension(Ruta.Replace("\"c, "/"c))
        uxtxtInforme.Text = "Informe: " & Ruta & vbCrLf & "Selección: " & Filtro
        MyBase.OnLoad(e)
    End Sub
End Class
