' Adds a contacts toolbar to a search form and opens contact-related MDI child windows for the
' record selected in that form's main grid. The constructor reads configuration rows through
' stored procedures into private ids, and falls back to 0 when a read fails. Callers then set the
' visibility flags, NombreIdRegistro and ProcSelectArbolConsulta before calling AgregaBarraModulo,
' because that method reads them once to decide which buttons exist and which handlers are
' attached. Each handler takes the current row from myForm.GridPrincipal, copies the stored ids
' onto a new form, parents it to GLOBAL_FormularioPrincipalInstancia and shows it. Every handler
' catches its own exceptions and passes them to LogModulo.
Imports System.Windows.Forms
Imports System.Drawing
Imports Recursos

Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores

''' <summary>
''' Holds one configuration per host form. The ids read in New are copied by value into every form
''' that the buttons open.
''' </summary>
Public Class ModuloContactos

    ''' <summary>
    ''' Either a strip that already exists on the host's top panel or one created here. Buttons are
    ''' appended to it, so several modules can share one bar.
    ''' </summary>
    Private myBarraContactos As ToolStrip
    ''' <summary>
    ''' Public, so callers can reach these two buttons. They are only created when
    ''' MostrarBotonesContacto is True at the moment AgregaBarraModulo runs, and stay Nothing
    ''' otherwise.
    ''' </summary>
    Public myBotonContactos, myBotonNuevoContacto As ToolStripButton
    Private myBotonAgenda As ToolStripButton
    Private myBotonContactosPendientes As ToolStripButton
    Private myBotonListadoContactos As ToolStripButton
    Private myBotonListadoContactosAgrupado As ToolStripButton
    Private myBotonPersonasContacto As ToolStripButton
    Private myBotonNuevaPersonaContacto As ToolStripButton
    Private myBotonArbolContactos As ToolStripButton

    'Variables internas
    Private IdTipoPropietarioArchivo_Contactos As Integer = 0
    ''' <summary>
    ''' Read from up_Contactos_Configuracion_Select. PersonasContacto passes it on as
    ''' IdTipoPropietarioContactos.
    ''' </summary>
    Private IdTipoPropietarioContacto_PersonaContacto As Integer = 0

    ''' <summary>
    ''' These three ids come from the same configuration row and are forwarded to every contacts and
    ''' tree form. Each stays 0 if the row is missing or the read throws.
    ''' </summary>
    Private IdCampoEspecificoTipoPropietario_ArchivosTipos As Integer = 0
    Private IdCampoEspecificoTipoPropietario_Contactos As Integer = 0
    Private IdCampoEspecificoTipoPropietario_TipoContacto As Integer = 0

    ''' <summary>
    ''' Set only when the constructor finds a up_ContactosTiposPropietarios_Select row. While it is
    ''' 0, the list handlers skip the per-record filter and no subassociated id is passed.
    ''' </summary>
    Private IdTipoPropietario_Subasociado As Integer = 0
    ''' <summary>
    ''' Name of the grid column that holds the subassociated id. It is only used after checking that
    ''' the current row's table has that column.
    ''' </summary>
    Private CampoIdSubasociado As String = String.Empty

    ''' <summary>
    ''' The host search form. Its ToolStripContainer receives the bar, and its GridPrincipal
    ''' supplies the selected record to every handler that needs one.
    ''' </summary>
    Public Property myForm As GalvaraFormBusqueda
    ''' <summary>
    ''' Passed to the contact forms as the owner type of the selected record. A value above 0 also
    ''' triggers the subassociation lookup in New.
    ''' </summary>
    Public Property IdTipoPropietario_Asociado As Integer
    Public Property IdTipoPropietario_Realizador As Integer
    ''' <summary>
    ''' Never set inside this class, so it stays 0 unless a caller assigns it before a button is
    ''' clicked.
    ''' </summary>
    Public Property IdPropietario_Realizador As Integer
    ''' <summary>
    ''' When above 0 at the time AgregaBarraModulo runs, the two person-of-contact buttons are
    ''' added. The value is also passed to those forms as their IdTipoPropietario.
    ''' </summary>
    Public Property IdTipoPropietario_PersonaContacto As Integer

    ''' <summary>
    ''' Passed to ContactosModiForm only when it is positive, so the default 0 sends no call id.
    ''' </summary>
    Public Property IdLlamadaCentralita As Integer = 0
    Public Property MostrarBotonesContacto As Boolean = True
    Public Property MostrarBotonesListados As Boolean = True

    ''' <summary>
    ''' Even when True, the tree button does nothing on click unless ProcSelectArbolConsulta is
    ''' non-empty when the bar is built.
    ''' </summary>
    Public Property MostrarBotonArbolContactos As Boolean = False
    Public Property MostrarBotonAgenda As Boolean = False
    ''' <summary>
    ''' Name of the id column read from grid rows. If left empty, AgregaBarraModulo copies the host
    ''' form's value.
    ''' </summary>
    Public Property NombreIdRegistro As String
    Public Property ProcSelectArbolConsulta As String = Nothing

    ''' <summary>
    ''' The Asociado type drives an optional subassociation lookup. The general configuration row is
    ''' then read regardless of the arguments. Both reads swallow exceptions, so a database failure
    ''' leaves the affected ids at 0 instead of stopping construction.
    ''' </summary>
    Public Sub New(ByRef form As Recursos.Comun.ControlUX.GalvaraFormBusqueda, ByVal IdTipoPropietario_Asociado As Integer, Optional ByVal IdTipoPropietario_Realizador As Integer = 0, Optional ByVal IdTipoPropietario_PersonaContacto As Integer = 0)

        myForm = form
        Me.IdTipoPropietario_Asociado = IdTipoPropietario_Asociado
        Me.IdTipoPropietario_Realizador = IdTipoPropietario_Realizador
        Me.IdTipoPropietario_PersonaContacto = IdTipoPropietario_PersonaContacto

        'Leemos los datos necesarios si se ha pasado el Tipo de Propietario Asociado
        If IdTipoPropietario_Asociado > 0 Then
            Try
                ' Looks up the subassociation settings for this owner type. Finding no row is
                ' treated like an error: the subassociated filter stays off.
                Dim drFil As DataRow = SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", IdTipoPropietario_Asociado)

                If Not drFil Is Nothing Then
                    ' IsNull turns a DBNull column into 0, which the list handlers read as "no
                    ' subassociation".
                    Me.IdTipoPropietario_Subasociado = IsNull(drFil("IdTipoPropietarioSubasociado"), 0)
                    ' If the column holds DBNull, ToString gives an empty string. The column check
                    ' in the list handlers then fails, and no filter is applied.
                    Me.CampoIdSubasociado = drFil("CampoIdSubasociado").ToString()
                End If
            Catch ex As Exception
                'Descartamos el error. No necesitamos la info en ese caso; vamos a coger todos los contactos
                'En otras palabras cogemos IdTipoPropietario_Subasociado = 0
            End Try
        End If

        Try
            ' The general configuration is read even when IdTipoPropietario_Asociado is 0. The
            ' forms opened later receive whatever ids this row gave, or 0.
            Dim dr As DataRow = SelectRegistro("up_Contactos_Configuracion_Select")
            If Not dr Is Nothing Then
                Me.IdTipoPropietarioArchivo_Contactos = IsNull(dr("Archivos_IdTipoPropietario"), 0)
                Me.IdTipoPropietarioContacto_PersonaContacto = IsNull(dr("Contactos_IdTipoPropietario_PersonaContacto"), 0)

                Me.IdCampoEspecificoTipoPropietario_ArchivosTipos = IsNull(dr("CamposEspecificos_IdTipoPropietario_Archivos"), 0)
                Me.IdCampoEspecificoTipoPropietario_Contactos = IsNull(dr("CamposEspecificos_IdTipoPropietario_Contactos"), 0)
                Me.IdCampoEspecificoTipoPropietario_TipoContacto = IsNull(dr("CamposEspecificos_IdTipoPropietario_TipoContacto"), 0)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Must run after the flag properties are set, because each flag is read only here. Calling it
    ''' again builds a new set of buttons and appends them to the same bar.
    ''' </summary>
    Public Sub AgregaBarraModulo()
        'Recogemos el panel Superior de la ventana que pasamos
        'y montamos nuestra barra de botones sobre esta
        If myForm.ToolStripContainer Is Nothing Then Exit Sub

        ' The bar always goes on the top panel of the host's container. The method exits earlier
        ' when that container is Nothing.
        Dim panelT As ToolStripPanel = myForm.ToolStripContainer.TopToolStripPanel

        ' A strip with this name may already exist on the panel. In that case it is reused, so
        ' this module's buttons join whatever that strip already holds.
        If panelT.Controls.ContainsKey("uxToolStripContactos") = True Then
            myBarraContactos = panelT.Controls.Item("uxToolStripContactos")
        Else
            myBarraContactos = New ToolStrip
            With myBarraContactos
                .BackgroundImageLayout = ImageLayout.Stretch
                ' Docking right inside the top panel, with a hidden grip, keeps the bar fixed at
                ' the edge of the panel.
                .Dock = DockStyle.Right
                .GripStyle = ToolStripGripStyle.Hidden
                .Name = "uxToolStripContactos"
                .RenderMode = ToolStripRenderMode.Professional
                .Text = "Contactos"
                .Size = New Drawing.Size(27, 27)
            End With
        End If
        ' Each button below follows the same pattern. DisplayStyle Image hides the Text, and the
        ' Tag holds the same EventHandler that Click runs, so code holding the button can reach
        ' its action through Tag.
        If MostrarBotonesContacto = True Then
            myBotonContactos = New ToolStripButton
            With myBotonContactos
                .Text = "TelefonoVerde16"
                .ToolTipText = "Contactos"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf Contactos)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonContactos"
                AddHandler .Click, AddressOf Contactos
            End With

            myBotonNuevoContacto = New ToolStripButton
            With myBotonNuevoContacto
                .Text = "TelefonoVerde16"
                .ToolTipText = "Nuevo contacto"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf NuevoContacto)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonNuevoContacto"
                AddHandler .Click, AddressOf NuevoContacto
            End With

            myBarraContactos.Items.AddRange(New ToolStripItem() {myBotonContactos, _
                                                    myBotonNuevoContacto})

        End If
        ' The agenda does not depend on the selected record. It only needs the current user id
        ' from GLOBAL_IdUsuario.
        If MostrarBotonAgenda = True Then
            myBotonAgenda = New ToolStripButton
            With myBotonAgenda
                .Text = "Agenda16"
                .ToolTipText = "Agenda"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf Agenda)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonAgenda"
                AddHandler .Click, AddressOf Agenda
            End With
            myBarraContactos.Items.AddRange(New ToolStripItem() {myBotonAgenda})
        End If
        ' These three list buttons also work with no record selected. Only the two list views use
        ' the current row, and only for the optional subassociated filter.
        If MostrarBotonesListados Then
            myBotonContactosPendientes = New ToolStripButton
            With myBotonContactosPendientes
                .Text = "TelefonoRojo16"
                .ToolTipText = "Mis contactos pendientes"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf ContactosPendientes)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonContactosPendientes"
                AddHandler .Click, AddressOf ContactosPendientes
            End With

            myBotonListadoContactos = New ToolStripButton
            With myBotonListadoContactos
                .Text = "HojaLupa16"
                .ToolTipText = "Listado de contactos"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf ListadoContactos)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonListadoContactos"
                AddHandler .Click, AddressOf ListadoContactos
            End With

            myBotonListadoContactosAgrupado = New ToolStripButton
            With myBotonListadoContactosAgrupado
                .Text = "HojaLupa16"
                .ToolTipText = "Listado de contactos agrupado"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf ListadoContactosAgrupado)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonListadoContactosAgrupado"
                AddHandler .Click, AddressOf ListadoContactosAgrupado
            End With

            myBarraContactos.Items.AddRange(New ToolStripItem() {myBotonContactosPendientes, _
                                                    myBotonListadoContactos, myBotonListadoContactosAgrupado})
        End If
        ' Depends on the constructor argument or on a later assignment of
        ' IdTipoPropietario_PersonaContacto, not on a Mostrar flag.
        If Me.IdTipoPropietario_PersonaContacto > 0 Then
            myBotonPersonasContacto = New ToolStripButton
            With myBotonPersonasContacto
                .Text = "Contacto16"
                .ToolTipText = "Personas de contacto"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf PersonasContacto)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonPersonasContacto"
                AddHandler .Click, AddressOf PersonasContacto
            End With

            myBotonNuevaPersonaContacto = New ToolStripButton
            With myBotonNuevaPersonaContacto
                .Text = "Contacto16"
                .ToolTipText = "Nueva persona de contacto"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New EventHandler(AddressOf NuevaPersonaContacto)
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonNuevaPersonaContacto"
                AddHandler .Click, AddressOf NuevaPersonaContacto
            End With

            myBarraContactos.Items.AddRange(New ToolStripItem() {myBotonPersonasContacto, _
                                                    myBotonNuevaPersonaContacto})
        End If
        ' The button is always added when the flag is set. Tag and Click are wired only when a
        ' tree procedure name exists, so without one the button shows but does nothing.
        If Me.MostrarBotonArbolContactos = True Then
            myBotonArbolContactos = New ToolStripButton
            With myBotonArbolContactos
                .Text = "RaizPadre16"
                .ToolTipText = "Árbol de contactos"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Size = New Drawing.Size(24, 24)
                .Name = "uxToolStripButtonArbolContactos"

                If Not (String.IsNullOrEmpty(Me.ProcSelectArbolConsulta)) Then
                    .Tag = New EventHandler(AddressOf ArbolContactos)
                    AddHandler .Click, AddressOf ArbolContactos
                End If

            End With
            myBarraContactos.Items.AddRange(New ToolStripItem() {myBotonArbolContactos})

        End If


        ' The strip is added to the panel after all buttons exist, whether it was found there or
        ' created above.
        panelT.Controls.Add(myBarraContactos)
        ' The fallback runs last. Handlers invoked later read NombreIdRegistro to pick the id
        ' column, so it must be set before any click.
        If String.IsNullOrEmpty(Me.NombreIdRegistro) Then
            Me.NombreIdRegistro = Me.myForm.NombreIdRegistro
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly one current row. A row whose id column is DBNull makes the handler exit
    ''' without a message, while a missing row shows one. The id is then converted with CInt and
    ''' given to the tree-mode contacts form, together with the tree procedure and all configuration
    ''' ids.
    ''' </summary>
    Private Sub Contactos(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            'Recogemos el registro actual
            Dim dr As DataRow = CogeRegistroActual(myForm.GridPrincipal)

            If dr Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Contactos")
                Exit Sub
            End If

            ' Reading a column name that does not exist throws here. The Catch below passes that
            ' exception to LogModulo.
            If IsDBNull(dr(NombreIdRegistro)) Then Exit Sub

            Dim MiForm As New ContactosModoArbolForm
            MiForm.ProcSelectArbolConsulta = ProcSelectArbolConsulta
            MiForm.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado

            MiForm.IdTipoPropietario_Realizador = Me.IdTipoPropietario_Realizador
            MiForm.IdPropietario_Asociado = CInt(dr(NombreIdRegistro))
            MiForm.IdPropietario_Realizador = Me.IdPropietario_Realizador

            MiForm.IdTipoPropietarioArchivo = Me.IdTipoPropietarioArchivo_Contactos
            MiForm.IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietario_ArchivosTipos
            MiForm.IdCampoEspecificoTipoPropietario_Contactos = Me.IdCampoEspecificoTipoPropietario_Contactos
            MiForm.IdCampoEspecificoTipoPropietario_TipoContacto = Me.IdCampoEspecificoTipoPropietario_TipoContacto

            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            MiForm.Show()
            ' Clearing the local variable does not close the window. It stays open as an MDI child
            ' of the main form.
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[Contactos]")
        End Try
    End Sub
    ''' <summary>
    ''' The toolbar entry calls the public overload with an empty phone number, so no
    ''' TelefonoLlamada is set.
    ''' </summary>
    Private Sub NuevoContacto(ByVal sender As Object, ByVal e As System.EventArgs)
        NuevoContacto("")
    End Sub
    ''' <summary>
    ''' Public, so other code can open the new-contact form with a phone number already filled in.
    ''' It applies the same current-row checks as Contactos.
    ''' </summary>
    Public Sub NuevoContacto(ByVal telefono As String)
        Try
            'Recogemos el registro actual
            Dim dr As DataRow = CogeRegistroActual(myForm.GridPrincipal)

            If dr Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Nuevo contacto")
                Exit Sub
            End If

            If IsDBNull(dr(NombreIdRegistro)) Then Exit Sub

            Dim MiForm As New ContactosModiForm
            MiForm.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado
            MiForm.IdTipoPropietario_Realizador = Me.IdTipoPropietario_Realizador
            MiForm.IdPropietario_Asociado = CInt(dr(NombreIdRegistro))
            MiForm.IdPropietario_Realizador = Me.IdPropietario_Realizador
            MiForm.IdCampoEspecificoTipoPropietario_Contactos = Me.IdCampoEspecificoTipoPropietario_Contactos
            MiForm.IdCampoEspecificoTipoPropietario_TipoContacto = Me.IdCampoEspecificoTipoPropietario_TipoContacto

            ' IdLlamadaCentralita is only forwarded when positive. With the default 0, the form's
            ' own value is left untouched.
            If IdLlamadaCentralita > 0 Then
                MiForm.IdLlamadaCentralita = IdLlamadaCentralita
            End If
            ' Only a non-empty phone number is passed on. An empty string means the form opens
            ' without TelefonoLlamada.
            If Not telefono.Equals(String.Empty) Then
                MiForm.TelefonoLlamada = telefono
            End If
            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            MiForm.Show()
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[NuevoContacto]")
        End Try
    End Sub
    Private Sub Agenda(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim parametros As New GestorParametros
            parametros.Add("@PlanificadoRealizado", 0)
            parametros.Add("@IdsPropietarioRealizador", GLOBAL_IdUsuario)
            ' The arguments bind the calendar to the contact select and delete procedures, the id,
            ' date and notes columns with their parameter names, the form to open and its
            ' assembly, a caption, the display color and the filter parameters above.
            Dim evento As New CalendarioCompuestoForm.Evento("up_Contactos_Nuevo_Select", "up_Contactos_Delete", "IdContacto", _
                                                        "@IdContacto", "Fecha", "@FechaDesde", "FechaHasta", "@FechaHasta", _
                                                        "Observaciones", "ContactosModiForm", "\General.dll", "Contacto", Color.Crimson, parametros)
            Dim MiCA As New CalendarioCompuestoForm
            MiCA.Eventos.Add(evento)
            MiCA.Text = "Agenda"
            MiCA.Tag = "Agenda16"
            MiCA.MdiParent = GLOBAL_FormularioPrincipalInstancia
            MiCA.Show()
            MiCA = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[Agenda]")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the contacts list with Pendientes = True. No record selection is needed, and the
    ''' realizer type and id are passed instead of an owner id.
    ''' </summary>
    Private Sub ContactosPendientes(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim MiForm As New ContactosForm
            MiForm.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado

            MiForm.IdTipoPropietario_Realizador = Me.IdTipoPropietario_Realizador
            MiForm.IdPropietario_Realizador = Me.IdPropietario_Realizador

            MiForm.IdTipoPropietarioArchivo = Me.IdTipoPropietarioArchivo_Contactos

            MiForm.IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietario_ArchivosTipos
            MiForm.IdCampoEspecificoTipoPropietario_Contactos = Me.IdCampoEspecificoTipoPropietario_Contactos
            MiForm.IdCampoEspecificoTipoPropietario_TipoContacto = Me.IdCampoEspecificoTipoPropietario_TipoContacto

            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia

            MiForm.Pendientes = True
            MiForm.Show()
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[ContactosPendientes]")
        End Try
    End Sub
    ''' <summary>
    ''' Lists contacts for the owner type. When a subassociation is configured, it is narrowed to
    ''' the subassociated id taken from the current row. The realizer fields are not passed here.
    ''' </summary>
    Private Sub ListadoContactos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim MiForm As New ContactosForm
            MiForm.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado

            ' Example: if configuration gave Subasociado = 5 and CampoIdSubasociado names a column
            ' holding 42 in the current row, MiForm receives 42. If there is no row, or the column
            ' is absent, the property is left unset.
            If Me.IdTipoPropietario_Subasociado > 0 Then
                Try
                    Dim drIn As DataRow = CogeRegistroActual(myForm.GridPrincipal)
                    ' The column check avoids an exception when the grid's table lacks the
                    ' configured column. A DBNull value still becomes 0 through IsNull.
                    If drIn IsNot Nothing AndAlso drIn.Table IsNot Nothing AndAlso drIn.Table.Columns.Contains(Me.CampoIdSubasociado) Then
                        MiForm.IdPropietario_Subasociado = IsNull(drIn(Me.CampoIdSubasociado), 0)
                    End If
                Catch ex As Exception
                    'Si hay error cogemos todos los contactos
                End Try
            End If

            MiForm.IdTipoPropietarioArchivo = Me.IdTipoPropietarioArchivo_Contactos

            MiForm.IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietario_ArchivosTipos
            MiForm.IdCampoEspecificoTipoPropietario_Contactos = Me.IdCampoEspecificoTipoPropietario_Contactos
            MiForm.IdCampoEspecificoTipoPropietario_TipoContacto = Me.IdCampoEspecificoTipoPropietario_TipoContacto

            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            MiForm.Show()
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[ListadoContactos]")
        End Try
    End Sub
    ''' <summary>
    ''' Same setup as ListadoContactos, including the optional subassociated filter. The only
    ''' difference is ConAgrupados = True, which is set just before Show.
    ''' </summary>
    Private Sub ListadoContactosAgrupado(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim MiForm As New ContactosForm
            MiForm.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado

            If Me.IdTipoPropietario_Subasociado > 0 Then
                Try
                    Dim drIn As DataRow = CogeRegistroActual(myForm.GridPrincipal)
                    If drIn IsNot Nothing AndAlso drIn.Table IsNot Nothing AndAlso drIn.Table.Columns.Contains(Me.CampoIdSubasociado) Then
                        MiForm.IdPropietario_Subasociado = IsNull(drIn(Me.CampoIdSubasociado), 0)
                    End If
                Catch ex As Exception
                    'Si hay error cogemos todos los contactos
                End Try
            End If

            MiForm.IdTipoPropietarioArchivo = Me.IdTipoPropietarioArchivo_Contactos

            MiForm.IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietario_ArchivosTipos
            MiForm.IdCampoEspecificoTipoPropietario_Contactos = Me.IdCampoEspecificoTipoPropietario_Contactos
            MiForm.IdCampoEspecificoTipoPropietario_TipoContacto = Me.IdCampoEspecificoTipoPropietario_TipoContacto

            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia

            MiForm.ConAgrupados = True
            MiForm.Show()
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[ListadoContactosAgrupado]")
        End Try
    End Sub
    ''' <summary>
    ''' Needs one current row with a non-DBNull id. It opens the list of persons of contact for that
    ''' record, using the persons owner type given to this class and the contacts owner type read
    ''' from configuration.
    ''' </summary>
    Private Sub PersonasContacto(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            'Recogemos el registro actual
            Dim dr As DataRow = CogeRegistroActual(myForm.GridPrincipal)

            If dr Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Personas de contacto")
                Exit Sub
            End If

            If IsDBNull(dr(NombreIdRegistro)) Then Exit Sub

            Dim MiForm As New PersonasContactoForm
            MiForm.IdTipoPropietario = Me.IdTipoPropietario_PersonaContacto

            MiForm.IdTipoPropietarioContactos = Me.IdTipoPropietarioContacto_PersonaContacto

            MiForm.IdPropietario = CInt(dr(NombreIdRegistro))
            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            MiForm.Show()
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[PersonasContacto]")
        End Try
    End Sub
    ''' <summary>
    ''' Same row checks as PersonasContacto. It only passes the persons owner type and the record
    ''' id, not the contacts owner type.
    ''' </summary>
    Private Sub NuevaPersonaContacto(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'Recogemos el registro actual
            Dim dr As DataRow = CogeRegistroActual(myForm.GridPrincipal)

            If dr Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Nueva persona de contacto")
                Exit Sub
            End If

            If IsDBNull(dr(NombreIdRegistro)) Then Exit Sub

            Dim MiForm As New PersonasContactoModiForm
            MiForm.IdTipoPropietario = Me.IdTipoPropietario_PersonaContacto
            MiForm.IdPropietario = CInt(dr(NombreIdRegistro))
            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            MiForm.Show()
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[NuevaPersonaContacto]")
        End Try
    End Sub
    ''' <summary>
    ''' Only wired when ProcSelectArbolConsulta is set. It uses every selected row, not just the
    ''' current one, and the current row is only checked to make sure something is selected.
    ''' </summary>
    Private Sub ArbolContactos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            'Recogemos el registro actual
            Dim dr As DataRow = CogeRegistroActual(myForm.GridPrincipal)
            If dr Is Nothing Then
                MsgBox("Atención. Debe de seleccionar al menos un registro.", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim MiForm As New ArbolConsultaContactosForm
            MiForm.ProcSelectArbolConsulta = Me.ProcSelectArbolConsulta
            ' Builds CadenaIds from the table of selected grid rows, the NombreIdRegistro column
            ' and a comma as separator. The tree form receives a string of ids instead of a single
            ' integer.
            MiForm.CadenaIds = CogeCadenaValores(CogeDataTableRegistrosSeleccionados(myForm.GridPrincipal), Me.NombreIdRegistro, ","c)
            MiForm.IdTipoPropietarioArchivo = Me.IdTipoPropietarioArchivo_Contactos
            MiForm.IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietario_ArchivosTipos
            MiForm.IdCampoEspecificoTipoPropietario_Contactos = Me.IdCampoEspecificoTipoPropietario_Contactos
            MiForm.IdCampoEspecificoTipoPropietario_TipoContacto = Me.IdCampoEspecificoTipoPropietario_TipoContacto
            MiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            MiForm.Show()
            MiForm = Nothing
        Catch ex As Exception
            LogModulo(ex, Me, True, "[ArbolContactos]")
        End Try
    End Sub

End Class
