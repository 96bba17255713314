' Adds an incidents toolbar to a search form and opens incident windows from its buttons. A
' ModuloIncidencias is built around a GalvaraFormBusqueda and a set of owner-type ids;
' AgregaBarraModulo then creates or reuses a ToolStrip in the form's top panel and wires five
' buttons to the private handlers. The handlers read the selected grid row where needed and copy
' the module's ids and some settings onto a new MDI child form before showing it. The settings
' come from the nested Config singleton, which loads a key/value table once and answers lookups by
' key.
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlErrores
Imports Recursos.Modulo_Form

Public Class ModuloIncidencias

    ''' <summary>
    ''' Host search form: supplies the ToolStripContainer the bar is added to, the GridPrincipal
    ''' whose current row the handlers read, and the fallback NombreIdRegistro.
    ''' </summary>
    Private _myForm As GalvaraFormBusqueda
    Public Property myForm() As GalvaraFormBusqueda
        Get
            Return _myForm
        End Get

        Set(ByVal Value As GalvaraFormBusqueda)
            _myForm = Value
        End Set
    End Property

    ''' <summary>
    ''' Owner-type ids given to the constructor and copied onto the opened forms; the Realizador and
    ''' Resolutor ids default to 0 when the constructor leaves them out.
    ''' </summary>
    Private _IdTipoPropietario_Asociado As Integer
    Public Property IdTipoPropietario_Asociado() As Integer
        Get
            Return _IdTipoPropietario_Asociado
        End Get

        Set(ByVal Value As Integer)
            _IdTipoPropietario_Asociado = Value
        End Set
    End Property
    Private _IdTipoPropietario_Realizador As Integer
    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get

        Set(ByVal Value As Integer)
            _IdTipoPropietario_Realizador = Value
        End Set
    End Property
    Private _IdTipoPropietario_Resolutor As Integer
    Public Property IdTipoPropietario_Resolutor() As Integer
        Get
            Return _IdTipoPropietario_Resolutor
        End Get

        Set(ByVal Value As Integer)
            _IdTipoPropietario_Resolutor = Value
        End Set
    End Property
    ''' <summary>
    ''' The constructor never sets this, so it stays 0 unless the caller assigns it before a button
    ''' is clicked. It is passed as the realizador owner id to the detail, new-incident and
    ''' pending-incident forms.
    ''' </summary>
    Private _IdPropietario_Realizador As Integer
    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get

        Set(ByVal Value As Integer)
            _IdPropietario_Realizador = Value
        End Set
    End Property

    ''' <summary>
    ''' Column name used to read the owner id from the selected grid row. AgregaBarraModulo fills it
    ''' from the host form only when it is still Nothing or empty, so a value set earlier wins.
    ''' </summary>
    Private _NombreIdRegistro As String
    Public Property NombreIdRegistro() As String
        Get
            Return _NombreIdRegistro
        End Get

        Set(ByVal Value As String)
            _NombreIdRegistro = Value
        End Set
    End Property
    ''' <summary>
    ''' Query procedure name handed to the tree-mode form by Incidencias. AgregaBarraModulo reads it
    ''' only while it runs, so it must be set before that call to affect how the tree button is
    ''' wired.
    ''' </summary>
    Private _ProcSelectArbolConsulta As String = Nothing
    Public Property ProcSelectArbolConsulta() As String
        Get
            Return _ProcSelectArbolConsulta
        End Get
        Set(ByVal Value As String)
            _ProcSelectArbolConsulta = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the host form and the three owner-type ids. It builds no UI; AgregaBarraModulo has to
    ''' be called separately to put the buttons on the form.
    ''' </summary>
    Public Sub New(ByRef form As GalvaraFormBusqueda,
                ByVal IdTipoPropietario_Asociado As Integer,
                Optional ByVal IdTipoPropietario_Realizador As Integer = 0,
                Optional ByVal IdTipoPropietario_Resolutor As Integer = 0)

        myForm = form
        Me.IdTipoPropietario_Asociado = IdTipoPropietario_Asociado
        Me.IdTipoPropietario_Realizador = IdTipoPropietario_Realizador
        Me.IdTipoPropietario_Resolutor = IdTipoPropietario_Resolutor

    End Sub
    ''' <summary>
    ''' Builds the incidents ToolStrip and its buttons, adds the strip to the host form's top panel,
    ''' and resolves NombreIdRegistro. Call it after any properties it reads have been set.
    ''' </summary>
    Public Sub AgregaBarraModulo()
        ' A host form without a ToolStripContainer gets no toolbar, and NombreIdRegistro is then
        ' not filled from the form either.
        If (myForm.ToolStripContainer Is Nothing) Then Exit Sub

        Dim utsc As ToolStrip
        Dim controlUtsc As ToolStripPanel
        Dim bInc As ToolStripButton, bNewInc As ToolStripButton, bIncPend As ToolStripButton, bListInc As ToolStripButton, bListIncAgrup As ToolStripButton
        Dim bArInc As ToolStripButton

        controlUtsc = myForm.ToolStripContainer.TopToolStripPanel
        ' The strip is looked up by name so an existing incidents strip in the panel is reused
        ' rather than duplicated. When it is reused, the new buttons are appended to the items it
        ' already has.
        If controlUtsc.Controls.ContainsKey("uxToolStripIncidencias") Then
            utsc = controlUtsc.Controls.Item("uxToolStripIncidencias")
        Else
            utsc = New ToolStrip()
            utsc.BackgroundImageLayout = ImageLayout.Stretch
            utsc.Dock = DockStyle.Right
            utsc.GripStyle = ToolStripGripStyle.Hidden
            utsc.Name = "uxToolStripIncidencias"
            utsc.RenderMode = ToolStripRenderMode.Professional
            utsc.Text = "Incidencias"
            utsc.Size = New Size(27, 27)
        End If

        ' The buttons share one pattern. AutoSize is off so the 24x24 size holds, and DisplayStyle
        ' Image keeps the Text value from being shown. Tag stores an EventHandler for the same
        ' method that is attached to Click.
        bInc = New ToolStripButton()
        With bInc
            .Text = "BlocLapizVerde16"
            .ToolTipText = "Incidencias"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Tag = New EventHandler(AddressOf Incidencias)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonIncidencias"
            AddHandler .Click, AddressOf Incidencias
        End With
        bNewInc = New ToolStripButton()
        With bNewInc
            .Text = "BlocLapizVerdeAsignar16"
            .ToolTipText = "Nueva incidencia"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Tag = New EventHandler(AddressOf NuevaIncidencia)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonNuevoIncidencia"
            AddHandler .Click, AddressOf NuevaIncidencia
        End With
        bIncPend = New ToolStripButton()
        With bIncPend
            .Text = "TelefonoRojo16"
            .ToolTipText = "Mis incidencias pendientes"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Tag = New EventHandler(AddressOf IncidenciasPendientes)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonIncidenciasPendientes"
            AddHandler .Click, AddressOf IncidenciasPendientes
        End With
        bListInc = New ToolStripButton()
        With bListInc
            .Text = "HojaLupa16"
            .ToolTipText = "Listado de incidencias"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Tag = New EventHandler(AddressOf ListadoIncidencias)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonListadoIncidencias"
            AddHandler .Click, AddressOf ListadoIncidencias
        End With
        bListIncAgrup = New ToolStripButton()
        With bListIncAgrup
            .Text = "HojaLupa16"
            .ToolTipText = "Listado de incidencias agrupado"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Tag = New EventHandler(AddressOf ListadoIncidenciasAgrupado)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonListadoIncidenciasAgrupado"
            AddHandler .Click, AddressOf ListadoIncidenciasAgrupado
        End With
        bArInc = New ToolStripButton()
        With bArInc
            .Text = "RaizPadre16"
            .ToolTipText = "Árbol de incidencias"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonArbolIncidencias"
            ' The tree handler is attached only when a query procedure is already set at this
            ' point; otherwise the button has no Click handler and an empty Tag.
            If Not String.IsNullOrEmpty(ProcSelectArbolConsulta) Then
                .Tag = New EventHandler(AddressOf ArbolIncidencias)
                AddHandler .Click, AddressOf ArbolIncidencias
            End If
        End With
        ' Five buttons are added in this order: detail, new, pending, list, grouped list.
        utsc.Items.AddRange(New ToolStripItem() {bInc, bNewInc, bIncPend, bListInc, bListIncAgrup})

        controlUtsc.Controls.Add(utsc)
        ' Takes the id column name from the host form only when none was set on the module, so
        ' buttons clicked later can read the id from the grid row.
        If String.IsNullOrEmpty(Me.NombreIdRegistro) Then
            Me.NombreIdRegistro = myForm.NombreIdRegistro
        End If

    End Sub

    ''' <summary>
    ''' Opens the tree-mode incident form for the selected grid row. It passes all three owner
    ''' types, the row's id, the realizador id, the tree query procedure and three configuration
    ''' values.
    ''' </summary>
    Private Sub Incidencias(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim v As DataRow
            v = CogeRegistroActual(myForm.GridPrincipal)
            ' With no current row the user gets a message; a row whose id column is DBNull exits
            ' without any message.
            If (v Is Nothing) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Incidencias")
                Exit Sub
            ElseIf (IsDBNull(v.Item(Me.NombreIdRegistro))) Then
                Exit Sub
            End If

            Dim f As New IncidenciasModoArbolForm
            f.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado
            f.IdTipoPropietario_Realizador = Me.IdTipoPropietario_Realizador
            f.IdTipoPropietario_Resolutor = Me.IdTipoPropietario_Resolutor
            ' The owner id comes from the selected row's NombreIdRegistro column, so that property
            ' must name a column of the grid's data.
            f.IdPropietario_Asociado = v.Item(Me.NombreIdRegistro)
            f.IdPropietario_Realizador = Me.IdPropietario_Realizador
            f.ProcSelectArbolConsulta = Me.ProcSelectArbolConsulta
            ' Each setting is fetched by key from Config and passed with 0 as the fallback to
            ' IsNullOrNothing; getValue returns DBNull for a missing key.
            f.IdTipoPropietarioArchivo = IsNullOrNothing(Config.instance.getValue("Archivos_IdTipoPropietario"), 0)
            f.IdCampoEspecificoTipoPropietarioArchivosTipos = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Archivos"), 0)
            f.IdCampoEspecificoTipoPropietario_Incidencia = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Incidencias"), 0)
            f.MdiParent = GLOBAL_FormularioPrincipalInstancia
            f.Show()

        Catch ex As Exception
            ' Any exception, including a failed column lookup, is passed to LogModulo with the
            ' handler name as a tag, so the click itself does not throw.
            LogModulo(ex, Me, True, "[Incidencias]")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the edit form for a new incident on the selected row. Compared with Incidencias, it
    ''' passes no resolutor type, no tree procedure and only the incidents setting.
    ''' </summary>
    Private Sub NuevaIncidencia(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim v As DataRow
            v = CogeRegistroActual(myForm.GridPrincipal)
            If (v Is Nothing) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Nueva incidencia")
                Exit Sub
            ElseIf (IsDBNull(v.Item(Me.NombreIdRegistro))) Then
                Exit Sub
            End If

            Dim f As New IncidenciasModiForm
            f.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado
            f.IdTipoPropietario_Realizador = Me.IdTipoPropietario_Realizador
            f.IdPropietario_Asociado = v.Item(Me.NombreIdRegistro)
            f.IdPropietario_Realizador = Me.IdPropietario_Realizador
            f.IdCampoEspecificoTipoPropietario_Incidencia = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Incidencias"), 0)
            f.MdiParent = GLOBAL_FormularioPrincipalInstancia
            f.Show()

        Catch ex As Exception
            LogModulo(ex, Me, True, "[NuevaIncidencia]")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the incidents list without needing a selected row. It sets the realizador type and id,
    ''' which the list-only handlers below leave unset.
    ''' </summary>
    Private Sub IncidenciasPendientes(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim f As New IncidenciasForm
            f.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado
            f.IdTipoPropietario_Realizador = Me.IdTipoPropietario_Realizador
            f.IdPropietario_Realizador = Me.IdPropietario_Realizador
            f.IdTipoPropietarioArchivo = IsNullOrNothing(Config.instance.getValue("Archivos_IdTipoPropietario"), 0)
            f.IdCampoEspecificoTipoPropietarioArchivosTipos = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Archivos"), 0)
            f.IdCampoEspecificoTipoPropietario_Incidencia = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Incidencias"), 0)
            f.MdiParent = GLOBAL_FormularioPrincipalInstancia
            f.Show()

        Catch ex As Exception
            LogModulo(ex, Me, True, "[IncidenciasPendientes]")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the incidents list with only the associated owner type and the three settings; no row
    ''' or realizador is passed.
    ''' </summary>
    Private Sub ListadoIncidencias(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim f As New IncidenciasForm
            f.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado
            f.IdTipoPropietarioArchivo = IsNullOrNothing(Config.instance.getValue("Archivos_IdTipoPropietario"), 0)
            f.IdCampoEspecificoTipoPropietarioArchivosTipos = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Archivos"), 0)
            f.IdCampoEspecificoTipoPropietario_Incidencia = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Incidencias"), 0)
            f.MdiParent = GLOBAL_FormularioPrincipalInstancia
            f.Show()

        Catch ex As Exception
            LogModulo(ex, Me, True, "[ListadoIncidencias]")
        End Try
    End Sub
    Private Sub ListadoIncidenciasAgrupado(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim f As New IncidenciasForm
            f.IdTipoPropietario_Asociado = Me.IdTipoPropietario_Asociado
            f.IdTipoPropietarioArchivo = IsNullOrNothing(Config.instance.getValue("Archivos_IdTipoPropietario"), 0)
            f.IdCampoEspecificoTipoPropietarioArchivosTipos = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Archivos"), 0)
            f.IdCampoEspecificoTipoPropietario_Incidencia = IsNullOrNothing(Config.instance.getValue("CamposEspecificos_IdTipoPropietario_Incidencias"), 0)
            f.MdiParent = GLOBAL_FormularioPrincipalInstancia
            ' ConAgrupados is the only setting in which this handler differs from
            ' ListadoIncidencias.
            f.ConAgrupados = True
            f.Show()

        Catch ex As Exception
            LogModulo(ex, Me, True, "[ListadoIncidenciasAgrupado]")
        End Try
    End Sub
    Private Sub ArbolIncidencias(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Singleton cache of configuration key/value rows, shared by all module instances.
    ''' </summary>
    Public Class Config
        ''' <summary>
        ''' The shared initializer builds the instance, and therefore runs the query, once the first
        ''' time the class is used. The setter lets other code replace the cached instance.
        ''' </summary>
        Private Shared _instance As New Config()
        Public Shared Property instance() As Config
            Get
                Return _instance
            End Get
            Set(ByVal value As Config)
                _instance = value
            End Set
        End Property
        ''' <summary>
        ''' Loads the whole configuration table in one query. Any error is swallowed and leaves
        ''' myTable as Nothing; getValue's Catch then turns every lookup into DBNull.
        ''' </summary>
        Private Sub New()
            Try
                myTable = Recursos.Comun.Datos.Select("up_nc_Configuracion_Select")
            Catch ex As Exception

            End Try
        End Sub
        Private myTable As System.Data.DataTable

        ''' <summary>
        ''' Returns the Valor column of the first row whose Clave equals the key, or DBNull.Value
        ''' when no row matches or the lookup throws.
        ''' </summary>
        Public Function getValue(ByVal clave As String) As Object
            Try
                ' For the key Archivos_IdTipoPropietario the filter expression is
                ' Clave='Archivos_IdTipoPropietario'. A key containing a single quote makes the
                ' expression invalid, and the Catch returns DBNull.
                Dim rows() As DataRow = myTable.Select("Clave='" & clave & "'")
                If (rows.Length > 0) Then
                    Return rows(0).Item("Valor")
                End If
                Return DBNull.Value
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function

    End Class

End Class
