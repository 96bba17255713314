Imports Recursos

''' <summary>The program's MDI main window: one menu per part, each item opening one of its screens.</summary>
Public Class PrincipalForm
    Inherits Form

    ''' <summary>
    ''' The one menu bar of the window. Menu adds one top-level item per part to it. It is both
    ''' added to Controls and set as MainMenuStrip, which is the strip WinForms merges MDI
    ''' children's menus into.
    ''' </summary>
    Private ReadOnly uxMenu As New MenuStrip With {.Name = "uxMenu"}

    ''' <summary>
    ''' Sets the window up as a maximized MDI container and publishes it through
    ''' GLOBAL_FormularioPrincipalInstancia. It then builds the menus. Nothing opens a screen until
    ''' an item is clicked, so every screen finds the window and its global already in place.
    ''' </summary>
    Public Sub New()
        Text = "Aplicación"
        ' Must be True before any child runs formulario.MdiParent = Me in Opcion. WinForms refuses
        ' a parent that is not an MDI container.
        IsMdiContainer = True
        WindowState = FormWindowState.Maximized
        MainMenuStrip = uxMenu
        Controls.Add(uxMenu)
        ' Other screens parent their own windows to this instance. For example, FacturacionForm
        ' sets its XML export window's MdiParent to it, so the export opens inside this window.
        GLOBAL_FormularioPrincipalInstancia = Me

        ' The parts appear in the menu bar in this call order: Facturación, TeldaVan, Avisos,
        ' General, Materiales.
        MenuFacturacion()
        MenuTeldaVan()
        MenuAvisos()
        MenuGeneral()
        MenuMateriales()
    End Sub

    ' Each part's screens that nothing else opens.
    Private Sub MenuFacturacion()
        ' Menu gives this item the name "uxMenuFacturación" and returns it, so Opcion can fill its
        ' drop-down.
        Dim facturacion As ToolStripMenuItem = Menu("Facturación")
        ' The invoicing screens invoice one type of entity, set as their callers do.
        For Each tipo As Tuple(Of Integer, String) In {Tuple.Create(CInt(RecursosCF.ComunCF.Datos.TipoEntidad.Cliente), "clientes"), Tuple.Create(CInt(RecursosCF.ComunCF.Datos.TipoEntidad.Asesoria), "asesorías"), Tuple.Create(CInt(RecursosCF.ComunCF.Datos.TipoEntidad.EmpresaColaboradora), "empresas colaboradoras")}
            ' The id is copied into a local declared inside the loop body, so the lambdas made in
            ' each pass keep that pass's type. The client items set the client value, the advisory
            ' items the advisory value, and so on.
            Dim id As Integer = tipo.Item1
            ' Each pass adds two items, so the three types give six. prepara sets IdTipoEntidad
            ' before Show. FacturacionForm's Load reads that field to choose its title and column
            ' headers, so the value must be in place before the form loads, and here it is.
            Opcion(Of Facturacion.FacturacionForm)(facturacion, "Facturación a " & tipo.Item2, Sub(f) f.IdTipoEntidad = id)
            Opcion(Of Facturacion.FacturacionNuevoForm)(facturacion, "Facturación (nueva) a " & tipo.Item2, Sub(f) f.IdTipoEntidad = id)
        Next
        ' Each of these three screens is always given one fixed entity type rather than one taken
        ' from the loop.
        Opcion(Of Facturacion.FacturacionNuevoAsesoriasForm)(facturacion, "Facturación a asesorías (por tipo)", Sub(f) f.IdTipoEntidad = RecursosCF.ComunCF.Datos.TipoEntidad.Asesoria)
        Opcion(Of Facturacion.FacturacionNuevoClientesForm)(facturacion, "Facturación a clientes (por tipo)", Sub(f) f.IdTipoEntidad = RecursosCF.ComunCF.Datos.TipoEntidad.Cliente)
        Opcion(Of Facturacion.FacturacionNuevoEmpresasColaboradorasForm)(facturacion, "Facturación a empresas colaboradoras (por tipo)", Sub(f) f.IdTipoEntidad = RecursosCF.ComunCF.Datos.TipoEntidad.EmpresaColaboradora)
        ' Items without a prepara open their screen exactly as its constructor leaves it.
        Opcion(Of Facturacion.FacturacionTarifasClientesModiForm)(facturacion, "Tarifas de clientes")
        Opcion(Of Facturacion.FacturacionTarifasNuevoModiForm)(facturacion, "Tipos de tarifas de proveedores")
        Opcion(Of Facturacion.FacturacionHorasMesFinModiForm)(facturacion, "Horas del mes final")
        Opcion(Of Facturacion.FacturacionAuditoriaGlobeClientesForm)(facturacion, "Auditoría de Globe")
        Opcion(Of Facturacion.FacturacionClientesResumenMensualForm)(facturacion, "Resumen mensual de facturación")
        Opcion(Of Facturacion.PanelDeControlForm)(facturacion, "Cuadro de mando")
    End Sub

    ''' <summary>
    ''' One top-level menu for the TeldaVan screens. The contracts list opens three ways, the
    ''' entities list five ways, and the remaining screens once each.
    ''' </summary>
    Private Sub MenuTeldaVan()
        Dim formacion As ToolStripMenuItem = Menu("TeldaVan")
        ' The plain contracts item leaves OrigenLlamada at whatever value the form starts with.
        Opcion(Of TeldaVan.ContratosFormacionForm)(formacion, "Contratos de formación")
        ' The contracts' list in its modes of communications, which nothing else sets.
        Opcion(Of TeldaVan.ContratosFormacionForm)(formacion, "Comunicaciones de baja o fin de contrato", Sub(f) f.OrigenLlamada = TeldaVan.ContratosFormacionForm.EnumOrigenLlamada.ComunicacionesBajaFin)
        ' The three contracts items all get the same Name, "ContratosFormacionForm", because
        ' Opcion names items after the class. Name alone does not tell them apart.
        Opcion(Of TeldaVan.ContratosFormacionForm)(formacion, "Comunicaciones a los alumnos del trimestre", Sub(f) f.OrigenLlamada = TeldaVan.ContratosFormacionForm.EnumOrigenLlamada.ComunicacionesAlumnosEnTrimestre)
        ' The entities' list in each definition (and type of entity) that its callers give it, as they give it.
        For Each entidades In {Tuple.Create("Clientes", "Cliente16", RecursosCF.ComunCF.Datos.TipoDefinicion.Cliente, CType(0, RecursosCF.ComunCF.Datos.TipoEntidad)),
                               Tuple.Create("Centros formación", "Casa16", RecursosCF.ComunCF.Datos.TipoDefinicion.CentroFormacion, CType(0, RecursosCF.ComunCF.Datos.TipoEntidad)),
                               Tuple.Create("Asesorias", "Proveedor16", RecursosCF.ComunCF.Datos.TipoDefinicion.Asesoria, RecursosCF.ComunCF.Datos.TipoEntidad.Asesoria),
                               Tuple.Create("Prescriptores", "Casa16", RecursosCF.ComunCF.Datos.TipoDefinicion.PrescriptorFormacion, RecursosCF.ComunCF.Datos.TipoEntidad.Prescriptor),
                               Tuple.Create("Empresas colaboradoras", "", RecursosCF.ComunCF.Datos.TipoDefinicion.EmpresaColaboradora, RecursosCF.ComunCF.Datos.TipoEntidad.EmpresaColaboradora)}
            ' A per-pass copy for the lambda. Item1 is the caption and window title, Item2 goes
            ' into Tag, Item3 is the definition and Item4 the entity type. Clientes and Centros
            ' formación pass 0 as their type through CType(0, TipoEntidad).
            Dim entidad = entidades
            ' The menu caption is lowered but the window title is not. For example, "Centros
            ' formación" gives the item "Entidades: centros formación" and the window title
            ' "Centros formación".
            Opcion(Of TeldaVan.EntidadesForm)(formacion, "Entidades: " & entidad.Item1.ToLower(),
                                              Sub(f)
                                                  f.Text = entidad.Item1
                                                  f.Tag = entidad.Item2
                                                  ' TipoDefinicion and Tipo are set together, so each
                                                  ' of the five items opens the same form class with
                                                  ' its own pair.
                                                  f.TipoDefinicion = entidad.Item3
                                                  f.Tipo = entidad.Item4
                                              End Sub)
        Next
        ' These screens need no setup and open with their defaults.
        Opcion(Of TeldaVan.OcupacionesProfesionalesForm)(formacion, "Ocupaciones profesionales")
        Opcion(Of TeldaVan.AcuerdosForm)(formacion, "Acuerdos")
        Opcion(Of TeldaVan.AlumnosModiForm)(formacion, "Alumnos")
        Opcion(Of TeldaVan.DatosContactoTelrivelModiForm)(formacion, "Datos de contacto de la empresa")
        Opcion(Of TeldaVan.DelegacionesInemModiForm)(formacion, "Delegaciones del INEM")
        Opcion(Of TeldaVan.DocumentosModiForm)(formacion, "Plantillas de documentos")
        Opcion(Of TeldaVan.PersonalModiForm)(formacion, "Personal")
    End Sub

    ''' <summary>
    ''' The notices screens, each opened once with its defaults.
    ''' </summary>
    Private Sub MenuAvisos()
        Dim avisos As ToolStripMenuItem = Menu("Avisos")
        Opcion(Of Avisos.AvisosForm)(avisos, "Avisos")
        Opcion(Of Avisos.AvisosConfiguracionGeneralModiForm)(avisos, "Configuración general")
        Opcion(Of Avisos.AvisosCuentasFTPForm)(avisos, "Cuentas FTP")
        Opcion(Of Avisos.AvisosOrigenesEnvioForm)(avisos, "Orígenes de envío")
        Opcion(Of Avisos.AvisosPlantillasDestinatariosForm)(avisos, "Plantillas de destinatarios")
    End Sub

    ''' <summary>
    ''' Within the General menu, items appear in the order of the Opcion calls below. The comment
    ''' lines only group them in the source; they add no separators to the menu.
    ''' </summary>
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
        ' The types open only through their definition, with the types' own procedures, and may be edited there.
        Opcion(Of General.TiposDefinicionesForm)(general, "Definiciones de tipos",
                                                 Sub(f)
                                                     ' The types screen is handed the names of four
                                                     ' stored procedures as plain strings. It uses
                                                     ' whatever procedures these name for reading,
                                                     ' inserting, updating and deleting types.
                                                     f.ProcedimientoSelectTipos = "up_Tipos_Select"
                                                     f.ProcedimientoInsertTipos = "up_Tipos_Insert"
                                                     f.ProcedimientoUpdateTipos = "up_Tipos_Update"
                                                     f.ProcedimientoDeleteTipos = "up_Tipos_Delete"
                                                     f.PermitirModificarTipos = True
                                                 End Sub)
        ' Sociedades
        ' The owner types of a company that the code names; the others stay 0 (README).
        Opcion(Of General.SociedadesForm)(general, "Sociedades",
                                          Sub(f)
                                              ' 11 and 6 are passed as literal ids. The other
                                              ' three owner types come from General's
                                              ' enumerations.
                                              f.TipoPropietario = 11
                                              f.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
                                              ' In an expression, General would bind to the local
                                              ' variable general, because VB names ignore case.
                                              ' Global. is what reaches the namespace here. In the
                                              ' Of type arguments only types are looked up, so
                                              ' they need no prefix.
                                              f.IdTipoPropietarioCalendario = Global.General.ComunGeneral.Datos.TiposPropietariosCalendario.Sociedad
                                              f.IdTipoPropietarioCentrosTrabajo = Global.General.ComunGeneral.Datos.TipoPropietario.Sociedad
                                              f.IdTipoPropietarioDireccionesEnvio = Global.General.ComunGeneral.Datos.TipoPropietario.Sociedad
                                          End Sub)
        Opcion(Of General.ConfiguracionSociedadModiForm)(general, "Sociedad, almacén y centro de trabajo del usuario")
        Opcion(Of General.AulasForm)(general, "Aulas")
        Opcion(Of General.AulasPropietariosForm)(general, "Aulas de los propietarios")
        ' Contactos, incidencias, campañas
        Opcion(Of General.ContactosConArbolForm)(general, "Contactos")
        Opcion(Of General.ContactosSinAgruparForm)(general, "Contactos sin agrupar")
        Opcion(Of General.ContactosPermisosForm)(general, "Permisos de contactos")
        Opcion(Of General.ContactosPlantillasModiForm)(general, "Plantillas de horarios de contactos")
        Opcion(Of General.ContactosTipificacionLlamadasModiForm)(general, "Tipificación de llamadas")
        Opcion(Of General.IncidenciasForm)(general, "Incidencias")
        Opcion(Of General.IncidenciasConArbolForm)(general, "Incidencias en árbol")
        Opcion(Of General.IncidenciasClasificacionesForm)(general, "Clasificaciones de incidencias")
        Opcion(Of General.IncidenciasTipificacionModiForm)(general, "Tipificación de incidencias")
        Opcion(Of General.ModuloCampañasForm)(general, "Campañas")
        Opcion(Of General.MarcadoresForm)(general, "Marcadores")
        Opcion(Of General.SegmentacionForm)(general, "Segmentación")
        Opcion(Of General.SegmentacionPorCampoForm)(general, "Segmentación por campo")
        Opcion(Of General.AlertasForm)(general, "Alertas")
        Opcion(Of General.CurriculumsForm)(general, "Currículums")
        Opcion(Of General.CheckListsForm)(general, "Checklists")
        ' Documentos
        Opcion(Of General.ArchivosTiposPropietariosConfiguracionForm)(general, "Configuración de archivos por tipo de propietario")
        Opcion(Of General.ArchivosConfiguracionExtensionesForm)(general, "Extensiones de archivos")
        Opcion(Of General.ArchivosMovimientosForm)(general, "Movimientos de archivos")
        Opcion(Of General.ArchivosHotFoldersModiForm)(general, "Carpetas de importación")
        Opcion(Of General.ProcesarImagenesModiForm)(general, "Procesar imágenes")
        Opcion(Of General.ArchivosTiposForm)(general, "Tipos de archivos")
        Opcion(Of General.MatrizArchivosForm)(general, "Matrices de archivos")
        Opcion(Of General.ArchivosAgrupacionesModiForm)(general, "Agrupaciones de archivos")
        Opcion(Of General.ArchivosArbolForm)(general, "Árbol de archivos")
        Opcion(Of General.Archivos2VariosTiposPropietariosForm)(general, "Archivos de varios tipos de propietario")
        ' The owner types of the imports and of their types, as RecursosCF names them.
        Opcion(Of General.TiposImportacionArchivosForm)(general, "Tipos de importación de archivos",
                                                         Sub(f)
                                                             ' Both owner types are taken from RecursosCF's
                                                             ' enumeration rather than written as literals.
                                                             f.IdTipoPropietarioArchivos_ImportacionArchivos = RecursosCF.ComunCF.Datos.TiposPropietariosArchivos.ImportacionesArchivos
                                                             f.IdTipoPropietarioArchivos_TiposImportacionArchivos = RecursosCF.ComunCF.Datos.TiposPropietariosArchivos.TiposImportacionArchivos
                                                         End Sub)
        ' Informes
        Opcion(Of General.InformesForm)(general, "Informes")
        Opcion(Of General.InformesFiltrosForm)(general, "Filtros de los orígenes de impresión")
        Opcion(Of General.InformesFiltrosValoresForm)(general, "Valores de los filtros de los informes")
        ' Contabilidad y tesorería
        ' The years' files: the owner type and file types' custom field of their designers' files (27, 6).
        Opcion(Of General.ContabilidadEjerciciosForm)(general, "Ejercicios contables",
                                                      Sub(f)
                                                          ' These two literals are also passed, unchanged, to
                                                          ' the analytic accounting years screen below.
                                                          f.IdTiposPropietariosArchivosEjercicios = 27
                                                          f.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
                                                      End Sub)
        Opcion(Of General.ContabilidadCuentasContablesForm)(general, "Cuentas contables")
        Opcion(Of General.ContabilidadAsientosForm)(general, "Libro diario")
        Opcion(Of General.ContabilidadAsientosConceptosForm)(general, "Conceptos de asientos")
        Opcion(Of General.ContabilidadPlanesGeneralesCuentasForm)(general, "Planes generales de cuentas")
        Opcion(Of General.ContabilidadBalancesForm)(general, "Balances")
        Opcion(Of General.ContabilidadAnaliticaEjerciciosForm)(general, "Ejercicios de contabilidad analítica",
                                                               Sub(f)
                                                                   ' The same pair of values as "Ejercicios contables",
                                                                   ' so both years screens look up their files with the
                                                                   ' same owner type and custom field.
                                                                   f.IdTiposPropietariosArchivosEjercicios = 27
                                                                   f.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
                                                               End Sub)
        Opcion(Of General.ContabilidadAnaliticaAsientosForm)(general, "Asientos de contabilidad analítica")
        Opcion(Of General.CuentasTesoreriaForm)(general, "Cuentas de tesorería")
        Opcion(Of General.CuentasTesoreriaSaldosForm)(general, "Saldos de tesorería")
        ' Elearning, administración
        Opcion(Of General.PlataformasElearningInstanciasForm)(general, "Instancias de plataformas e-learning")
        ' The list of instance users and the single-user edit screen are both opened directly from
        ' the menu, each as a new window.
        Opcion(Of General.PlataformasElearningInstanciasUsuariosForm)(general, "Usuarios de instancias de plataformas e-learning")
        Opcion(Of General.PlataformasElearningInstanciasUsuariosModiForm)(general, "Usuario de instancia de plataforma e-learning")
        Opcion(Of General.BloqueosRegistrosForm)(general, "Bloqueo de documentos")
        ' An editor and a viewer of SQL queries, as two separate screens.
        Opcion(Of General.ConsultasSQLModiForm)(general, "Consultas SQL")
        Opcion(Of General.ConsultasSQLVisorForm)(general, "Visor de consultas SQL")
        Opcion(Of General.ControlCopiasSeguridadForm)(general, "Control de copias de seguridad")
        Opcion(Of General.HistoricosForm)(general, "Históricos")
        Opcion(Of General.HistoricosModificacionesTablasForm)(general, "Tablas con histórico de modificaciones")
        Opcion(Of General.RegistroDeCambiosForm)(general, "Registro de cambios")
        Opcion(Of General.ManualesAplicacionForm)(general, "Manuales de la aplicación")
        Opcion(Of General.ConveniosForm)(general, "Convenios")
    End Sub

    ''' <summary>
    ''' The materials screens, each opened with its defaults.
    ''' </summary>
    Private Sub MenuMateriales()
        Dim materiales As ToolStripMenuItem = Menu("Materiales")
        Opcion(Of Materiales.OrdenEnvioMaterialesForm)(materiales, "Órdenes de envío de material")
        Opcion(Of Materiales.EnviosManualesForm)(materiales, "Envíos manuales")
        Opcion(Of Materiales.MaterialesModiForm)(materiales, "Materiales didácticos")
        ' Same caption as General's "Tipos de materiales", but a different class, so the two items
        ' open different screens and carry different Names.
        Opcion(Of Materiales.TiposMaterialesModiForm)(materiales, "Tipos de materiales")
    End Sub

    ''' <summary>
    ''' Adds a top-level item, named "uxMenu" plus its text (e.g. "uxMenuTeldaVan"), at the end of
    ''' the bar. It returns the item so the part's Opcion calls can add to its drop-down.
    ''' </summary>
    Private Function Menu(ByVal texto As String) As ToolStripMenuItem
        Dim item As New ToolStripMenuItem(texto) With {.Name = "uxMenu" & texto}
        uxMenu.Items.Add(item)
        Return item
    End Function

    ''' <summary>An item that opens a new screen as an MDI child; it is named after the screen's class.</summary>
    Private Sub Opcion(Of T As {Form, New})(ByVal menu As ToolStripMenuItem, ByVal texto As String, Optional ByVal prepara As Action(Of T) = Nothing)
        ' The Name is the class name without its namespace, e.g. "PaisesForm".
        Dim item As New ToolStripMenuItem(texto) With {.Name = GetType(T).Name}
        ' Every click builds a fresh instance, so clicking an item twice opens two windows of that
        ' screen. No open window is looked up or reused.
        AddHandler item.Click, Sub()
                                   Dim formulario As New T
                                   ' prepara runs on the new form before it is parented and shown.
                                   ' Load, raised by Show, therefore already sees the values it
                                   ' set.
                                   If prepara IsNot Nothing Then prepara(formulario)
                                   ' This only works because the constructor set IsMdiContainer on
                                   ' this window.
                                   formulario.MdiParent = Me
                                   ' Show is not modal, so the click handler returns at once and
                                   ' the screen lives on as an MDI child.
                                   formulario.Show()
                               End Sub
        ' Items appear in the drop-down in the order of the Opcion calls.
        menu.DropDownItems.Add(item)
    End Sub
End Class
