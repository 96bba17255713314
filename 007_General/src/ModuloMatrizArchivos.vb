' Builds a "Matriz de archivos" tool strip in the top panel of a GalvaraFormBusqueda and wires its
' buttons to click handlers. The constructor stores the form and owner type, and AgregaBarraModulo
' must then be called to create or reuse the strip and its buttons. The strip is looked up by name
' so an existing one on the form is reused rather than duplicated. Clicking the matrix button
' opens MatrizArchivosForm as an MDI child with the stored owner type, and every handler logs
' exceptions through LogModulo tagged with its own name.
Imports Recursos
Imports Recursos.Declaraciones.UltraToolBar
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

''' <summary>Módulo que agrega la barra de la matriz de archivos al formulario</summary>
Public Class ModuloMatrizArchivos

    ''' <summary>
    ''' Either the strip already present in the form's top panel or a new one built by
    ''' AgregaBarraModulo; it is Nothing until that method runs.
    ''' </summary>
    Private myBarra As ToolStrip
    Private myBotonMatrizArchivos As ToolStripButton
    Private myBotonAñadirIntegrantes As ToolStripButton
    Private myBotonAñadirIntegrantesAutomaticamente As ToolStripButton
    Private myBotonDocumentacionIntegrantes As ToolStripButton
    Private myBotonDocumentacionIntegrantesSeleccionados As ToolStripButton
    ''' <summary>
    ''' Host form that owns the ToolStripContainer the strip is placed into; set by the constructor.
    ''' </summary>
    Private _myForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    ''' <summary>
    ''' Owner type handed to each MatrizArchivosForm opened from this bar.
    ''' </summary>
    Private _IdTipoPropietario As Integer
    ''' <summary>
    ''' Left empty by the constructor and filled from the host form in AgregaBarraModulo when still
    ''' empty.
    ''' </summary>
    Private _NombreIdRegistro As String

    Public Property myForm() As Recursos.Comun.ControlUX.GalvaraFormBusqueda
        Get
            Return _myForm
        End Get
        Set(ByVal value As Recursos.Comun.ControlUX.GalvaraFormBusqueda)
            _myForm = value
        End Set
    End Property

    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    Public Property NombreIdRegistro() As String
        Get
            Return _NombreIdRegistro
        End Get
        Set(ByVal value As String)
            _NombreIdRegistro = value
        End Set
    End Property

    ''' <summary>Constructor de la clase.</summary>
    ''' <param name="form">El formulario que se creará y dependerá de esta clase</param>
    Public Sub New(ByRef form As Recursos.Comun.ControlUX.GalvaraFormBusqueda, ByVal IdTipoPropietario As Integer)
        ' Only the form and owner type are stored here; no controls are created until
        ' AgregaBarraModulo is called.
        myForm = form
        Me.IdTipoPropietario = IdTipoPropietario
    End Sub

    ''' <summary>Agrega la barra de botones del módulo</summary>
    Public Sub AgregaBarraModulo()
        ' Without a container there is nowhere to dock the strip, so nothing is built and
        ' NombreIdRegistro is not copied from the form either.
        If myForm.ToolStripContainer Is Nothing Then Exit Sub

        With myForm.ToolStripContainer.TopToolStripPanel
            ' ContainsKey matches the control Name, so a strip created by an earlier call or
            ' another module with the same name is reused instead of stacking a second one.
            If .Controls.ContainsKey("uxToolStripMatrizArchivos") Then
                myBarra = .Controls.Item("uxToolStripMatrizArchivos")
            Else
                myBarra = New ToolStrip
                With myBarra
                    .BackgroundImageLayout = ImageLayout.Stretch
                    ' Docking right inside the top panel keeps this strip at the far end of the
                    ' toolbar row.
                    .Dock = DockStyle.Right
                    .GripStyle = ToolStripGripStyle.Hidden
                    .Name = "uxToolStripMatrizArchivos"
                    .RenderMode = ToolStripRenderMode.Professional
                    .Text = "Matriz de archivos"
                    ' 27x27 fits one 24x24 image button plus the strip's border.
                    .Size = New System.Drawing.Size(27, 27)
                End With
            End If

            'Boton Ver Matriz Archivos
            myBotonMatrizArchivos = New ToolStripButton
            With myBotonMatrizArchivos
                ' With DisplayStyle set to Image below, this text is never shown as a caption.
                .Text = "Albaran16"
                .ToolTipText = "Ver matriz de archivos"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                ' Tag holds the same delegate that is attached to Click, so code that reads the
                ' Tag can run the button's action without raising the event.
                .Tag = New System.EventHandler(AddressOf VerMatrizArchivos)
                .Size = New System.Drawing.Size(24, 24)
                .Name = "uxToolStripButtonVerMatrizArchivos"
                AddHandler myBotonMatrizArchivos.Click, AddressOf VerMatrizArchivos
            End With

            'Boton Añadir integrantes
            myBotonAñadirIntegrantes = New ToolStripButton
            ' Same layout as the matrix button; only text, tooltip, handler and Name differ, and
            ' the other buttons below follow the same pattern.
            With myBotonAñadirIntegrantes
                .Text = "Grupos16"
                .ToolTipText = "Añadir integrante"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New System.EventHandler(AddressOf AñadirIntegrante)
                .Size = New System.Drawing.Size(24, 24)
                .Name = "uxToolStripButtonAñadirIntegrante"
                AddHandler myBotonAñadirIntegrantes.Click, AddressOf AñadirIntegrante
            End With

            'Boton Añadir integrantes automaticamente
            myBotonAñadirIntegrantesAutomaticamente = New ToolStripButton
            With myBotonAñadirIntegrantesAutomaticamente
                .Text = "Grupos16"
                .ToolTipText = "Añadir integrante automaticamente"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New System.EventHandler(AddressOf AñadirIntegrantesAutomaticamente)
                .Size = New System.Drawing.Size(24, 24)
                .Name = "uxToolStripButtonAñadirIntegranteAutomaticamente"
                AddHandler myBotonAñadirIntegrantesAutomaticamente.Click, AddressOf AñadirIntegrantesAutomaticamente
            End With

            'Boton Documentación de integrantes
            myBotonDocumentacionIntegrantes = New ToolStripButton
            With myBotonDocumentacionIntegrantes
                .Text = "CarpetaRoja16"
                .ToolTipText = "Ver estado documentación integrantes"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New System.EventHandler(AddressOf VerEstadoDocumentacionIntegrante)
                .Size = New System.Drawing.Size(24, 24)
                .Name = "uxToolStripButtonVerEstadoDocumentacionIntegrantes"
                AddHandler myBotonDocumentacionIntegrantes.Click, AddressOf VerEstadoDocumentacionIntegrante
            End With

            'Boton Documentación de integrante seleccionado
            myBotonDocumentacionIntegrantesSeleccionados = New ToolStripButton
            With myBotonDocumentacionIntegrantesSeleccionados
                .Text = "CarpetaRoja16"
                .ToolTipText = "Ver estado documentación integrantes seleccionados"
                .TextImageRelation = TextImageRelation.ImageAboveText
                .AutoSize = False
                .AutoToolTip = False
                .DisplayStyle = ToolStripItemDisplayStyle.Image
                .Tag = New System.EventHandler(AddressOf VerEstadoDocumentacionSeleccionado)
                .Size = New System.Drawing.Size(24, 24)
                .Name = "uxToolStripButtonVerEstadoDocumentacionSeleccionado"
                AddHandler myBotonDocumentacionIntegrantesSeleccionados.Click, AddressOf VerEstadoDocumentacionSeleccionado
            End With
            'Add Buttons
            myBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {myBotonMatrizArchivos})
            ' Adding the strip to the panel's Controls is what makes it visible; for a reused
            ' strip it is already a child there.
            .Controls.Add(myBarra)
        End With
        ' Runs after the strip is built, so a value set before this call is kept and only an empty
        ' one is taken from the form.
        If String.IsNullOrEmpty(Me.NombreIdRegistro) Then Me.NombreIdRegistro = myForm.NombreIdRegistro
    End Sub

    Private Sub VerMatrizArchivos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A new form per click, so several matrix windows can be open at once.
            Dim frm As New MatrizArchivosForm
            ' Making it an MDI child keeps it inside the application's main window.
            frm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            frm.IdTipoPropietario = Me.IdTipoPropietario
            ' Show is non-modal, so the handler returns at once and the form keeps living after
            ' the local reference is cleared.
            frm.Show()
            frm = Nothing
        Catch ex As Exception
            ' The exception is logged with the method name as tag instead of propagating to the
            ' click event.
            Comun.ControlErrores.LogModulo(ex, Me, True, "[VerMatrizArchivos]")
        End Try
    End Sub

    Public Sub AñadirIntegrante(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            LogModulo(ex, Me, True, "[AñadirIntegrante]")
        End Try
    End Sub

    Private Sub AñadirIntegrantesAutomaticamente(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            LogModulo(ex, Me, True, "[AñadirIntegrantesAutomaticamente]")
        End Try
    End Sub

    Private Sub VerEstadoDocumentacionIntegrante(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            LogModulo(ex, Me, True, "[VerEstadoDocumentacionIntegrante]")
        End Try
    End Sub

    Private Sub VerEstadoDocumentacionSeleccionado(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            LogModulo(ex, Me, True, "[VerEstadoDocumentacionSeleccionado]")
        End Try
    End Sub
End Class
