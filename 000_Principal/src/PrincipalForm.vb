Imports Recursos

''' <summary>The program's MDI main window: one menu per part, each item opening one of its screens.</summary>
Public Class PrincipalForm
    Inherits Form

    Private ReadOnly uxMenu As New MenuStrip With {.Name = "uxMenu"}

    Public Sub New()
        Text = "Aplicación"
        IsMdiContainer = True
        WindowState = FormWindowState.Maximized
        MainMenuStrip = uxMenu
        Controls.Add(uxMenu)
        GLOBAL_FormularioPrincipalInstancia = Me

        MenuFacturacion()
        MenuTeldaVan()
        MenuGestionWeb()
        MenuAvisos()
        MenuGeneral()
        MenuMateriales()
        MenuTutorizacionAlumnos()
    End Sub

    ' Each part's screens that nothing else opens.
    Private Sub MenuFacturacion()
    End Sub

    Private Sub MenuTeldaVan()
    End Sub

    Private Sub MenuGestionWeb()
    End Sub

    Private Sub MenuAvisos()
    End Sub

    Private Sub MenuGeneral()
        Dim general As ToolStripMenuItem = Menu("General")
        ' Maestros
        Opcion(Of General.PaisesForm)(general, "Países")
        Opcion(Of General.ComunidadesForm)(general, "Comunidades autónomas")
        ' Sociedades
        ' Contactos, incidencias, campañas
        ' Documentos
        Opcion(Of General.ArchivosTiposPropietariosConfiguracionForm)(general, "Configuración de archivos por tipo de propietario")
        Opcion(Of General.ArchivosConfiguracionExtensionesForm)(general, "Extensiones de archivos")
        Opcion(Of General.ArchivosMovimientosForm)(general, "Movimientos de archivos")
        Opcion(Of General.ArchivosHotFoldersModiForm)(general, "Carpetas de importación")
        Opcion(Of General.ProcesarImagenesModiForm)(general, "Procesar imágenes")
        ' Informes
        ' Contabilidad y tesorería
        ' Elearning, administración
    End Sub

    Private Sub MenuMateriales()
    End Sub

    Private Sub MenuTutorizacionAlumnos()
    End Sub

    Private Function Menu(ByVal texto As String) As ToolStripMenuItem
        Dim item As New ToolStripMenuItem(texto) With {.Name = "uxMenu" & texto}
        uxMenu.Items.Add(item)
        Return item
    End Function

    ''' <summary>An item that opens a new screen as an MDI child; it is named after the screen's class.</summary>
    Private Sub Opcion(Of T As {Form, New})(ByVal menu As ToolStripMenuItem, ByVal texto As String)
        Dim item As New ToolStripMenuItem(texto) With {.Name = GetType(T).Name}
        AddHandler item.Click, Sub()
                                   Dim formulario As New T
                                   formulario.MdiParent = Me
                                   formulario.Show()
                               End Sub
        menu.DropDownItems.Add(item)
    End Sub
End Class
