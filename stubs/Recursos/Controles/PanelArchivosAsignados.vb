Imports System.Reflection

''' <summary>Small bar shown beside a list's row: its button opens the files screen of the
''' owners (CadenaIdsPropietarios, of type IdTipoPropietario), or, given a list of owner sets
''' (ListaPropiedadesArchivosForm), the screen of several files lists, one per set; both from
''' General.dll in the program's folder.</summary>
Public Class PanelArchivosAsignados
    Inherits UserControl

    Private ReadOnly myBoton As New ToolStripButton("Ver archivos") With {.Name = "uxToolStripButtonVerArchivos"}

    Public Sub New()
        Dim barra As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
        barra.Items.Add(myBoton)
        Controls.Add(barra)
        Size = New Size(110, 27)
        AddHandler myBoton.Click, AddressOf uxToolStripButtonVerArchivos_Click
    End Sub

    ''' <summary>Opens (or brings back) the files screen on the owners, or on each owner set of the list.</summary>
    Public Sub uxToolStripButtonVerArchivos_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If ArchivosForm Is Nothing OrElse ArchivosForm.IsDisposed Then
                Dim general As Assembly = Assembly.LoadFrom(IO.Path.Combine(GLOBAL_Ruta, "General.dll"))
                Dim lista As IList = TryCast(ListaPropiedadesArchivosForm, IList)
                If lista IsNot Nothing AndAlso lista.Count > 0 Then
                    ArchivosForm = CType(general.CreateInstance("General.Archivos2MultipleForm"), Form)
                    Dim multiple As Object = ArchivosForm
                    multiple.ListaArchivosForm = lista.Cast(Of Object)().Select(Function(p) general.CreateInstance("General.Archivos2Form")).ToList()
                    multiple.ListaPropiedadesDatosArchivosForm = lista.Cast(Of Object)().ToList()
                    multiple.AltoGrids = AltoGrids
                Else
                    ArchivosForm = CType(general.CreateInstance("General.ArchivosForm"), Form)
                    Dim formulario As Object = ArchivosForm
                    formulario.IdTipoPropietario = IdTipoPropietario
                    formulario.CadenaIdsPropietario = CadenaIdsPropietarios
                    formulario.CadenaNombresPropietario = CadenaNombresPropietarios
                    formulario.CargarDatosAlIniciar = True
                    formulario.RutaDestino = GLOBAL_ArchivosDireccionDestino
                    formulario.DireccionWeb = GLOBAL_ArchivosDireccionWeb
                    formulario.ServidorFtp = GLOBAL_ArchivosServidorFtp
                    formulario.UsuarioFtp = GLOBAL_ArchivosUsuarioFtp
                    formulario.ContrasenaFtp = GLOBAL_ArchivosContrasenaFtp
                End If
                If GLOBAL_FormularioPrincipalInstancia IsNot Nothing AndAlso GLOBAL_FormularioPrincipalInstancia.IsMdiContainer Then ArchivosForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            End If
            ArchivosForm.Show()
            ArchivosForm.BringToFront()
            Visible = False
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, FormularioBusqueda)
        End Try
    End Sub

    Public Property ArchivosForm As Form
    Public Property CadenaIdsPropietarios As String
    Public Property CadenaNombresPropietarios As String
    Public Property IdTipoPropietario As Integer
    Public Property VerArbolConsulta As Boolean
    Public Property ProcSelectArbolConsulta As String
    Public Property Delegado As Object
    Public Property ListaPropiedadesArchivosForm As Object
    Public Property AltoGrids As Integer
    Public Property FormularioBusqueda As Form
End Class
