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
        Dim avisos As ToolStripMenuItem = Menu("Avisos")
        Opcion(Of Avisos.AvisosForm)(avisos, "Avisos")
        Opcion(Of Avisos.AvisosConfiguracionGeneralModiForm)(avisos, "Configuración general")
        Opcion(Of Avisos.AvisosCuentasFTPForm)(avisos, "Cuentas FTP")
        Opcion(Of Avisos.AvisosOrigenesEnvioForm)(avisos, "Orígenes de envío")
        Opcion(Of Avisos.AvisosPlantillasDestinatariosForm)(avisos, "Plantillas de destinatarios")
    End Sub

    Private Sub MenuGeneral()
        Dim general As ToolStripMenuItem = Menu("General")
        ' Maestros
        Opcion(Of General.PaisesForm)(general, "Países")
        Opcion(Of General.ComunidadesForm)(general, "Comunidades autónomas")
        Opcion(Of General.ProvinciasForm)(general, "Provincias")
        Opcion(Of General.LocalidadesForm)(general, "Localidades")
        Opcion(Of General.CodigosPostalesForm)(general, "Códigos postales")
        Opcion(Of General.FestividadesForm)(general, "Festividades")
        Opcion(Of General.ZonasModiForm)(general, "Zonas")
        Opcion(Of General.SectoresModiForm)(general, "Sectores")
        Opcion(Of General.TitulacionesModiForm)(general, "Titulaciones")
        Opcion(Of General.TiposEstudiosTitulacionesModiForm)(general, "Titulaciones de los tipos de estudios")
        Opcion(Of General.TiposMaterialesForm)(general, "Tipos de materiales")
        Opcion(Of General.CnaeForm)(general, "CNAE")
        Opcion(Of General.CnaeGruposModiForm)(general, "Grupos de CNAE")
        Opcion(Of General.CnaeAñosModiForm)(general, "Años de CNAE")
        Opcion(Of General.MonedasForm)(general, "Monedas")
        Opcion(Of General.UnidadesMedidaForm)(general, "Unidades de medida")
        Opcion(Of General.TiposDefinicionesForm)(general, "Definiciones de tipos")
        Opcion(Of General.TiposForm)(general, "Tipos")
        ' Sociedades
        ' Contactos, incidencias, campañas
        ' Documentos
        ' Informes
        Opcion(Of General.InformesForm)(general, "Informes")
        Opcion(Of General.InformesFiltrosForm)(general, "Filtros de los orígenes de impresión")
        Opcion(Of General.InformesFiltrosValoresForm)(general, "Valores de los filtros de los informes")
        ' Contabilidad y tesorería
        Opcion(Of General.ContabilidadEjerciciosForm)(general, "Ejercicios contables")
        Opcion(Of General.ContabilidadCuentasContablesForm)(general, "Cuentas contables")
        Opcion(Of General.ContabilidadAsientosForm)(general, "Libro diario")
        Opcion(Of General.ContabilidadAsientosConceptosForm)(general, "Conceptos de asientos")
        Opcion(Of General.ContabilidadPlanesGeneralesCuentasForm)(general, "Planes generales de cuentas")
        Opcion(Of General.ContabilidadBalancesForm)(general, "Balances")
        Opcion(Of General.ContabilidadAnaliticaEjerciciosForm)(general, "Ejercicios de contabilidad analítica")
        Opcion(Of General.ContabilidadAnaliticaAsientosForm)(general, "Asientos de contabilidad analítica")
        Opcion(Of General.CuentasTesoreriaForm)(general, "Cuentas de tesorería")
        Opcion(Of General.CuentasTesoreriaSaldosForm)(general, "Saldos de tesorería")
        ' Elearning, administración
    End Sub

    Private Sub MenuMateriales()
    End Sub

    Private Sub MenuTutorizacionAlumnos()
        Dim tutorizacion As ToolStripMenuItem = Menu("Tutorización de alumnos")
        Opcion(Of TutorizacionAlumnos.EvaluacionesAlumnosModiForm)(tutorizacion, "Evaluaciones de alumnos")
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
