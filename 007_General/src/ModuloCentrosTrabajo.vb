''' <summary>
''' Adds a "Centros de trabajo" button that opens the work centres of the search grid's current
''' record.
''' </summary>
Public Class ModuloCentrosTrabajo

    Private myForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    Private iIdTipoPropietario As Integer

    ''' <summary>Inicializa una nueva instancia de la clase ModuloCentrosTrabajo.
    ''' </summary>
    ''' <param name="form">Formulario en el que se va a integrar el módulo.</param>
    ''' <param name="IdTipoPropietario">Tipo de propietario</param>
    Public Sub New(ByRef form As Recursos.Comun.ControlUX.GalvaraFormBusqueda, ByVal IdTipoPropietario As Integer)

        myForm = form
        iIdTipoPropietario = IdTipoPropietario
        AgregaBarraModulo()

    End Sub

    ''' <summary>Crea/actualiza la botonera del módulo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AgregaBarraModulo()

        ' Without a toolbar container, no button is added and nothing is reported.
        If myForm.ToolStripContainer Is Nothing Then Exit Sub

        'Coge la barra de herramientas
        'Se usa otro toolstrip para dejar separados los botones de UI de los
        'propios del módulo
        Dim myToolStripPanel As ToolStripPanel
        myToolStripPanel = myForm.ToolStripContainer.TopToolStripPanel
        Dim myToolStripOtros As ToolStrip
        ' An existing strip with this name is reused, so module buttons share one strip on the
        ' right instead of creating a second one.
        If myToolStripPanel.Controls.ContainsKey("uxToolStripOtros") Then
            myToolStripOtros = DirectCast(myToolStripPanel.Controls("uxToolStripOtros"), ToolStrip)
        Else
            'Crea la barra para los botones del módulo
            myToolStripOtros = New ToolStrip
            With myToolStripOtros
                .BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
                .Dock = System.Windows.Forms.DockStyle.Right
                .GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
                .Name = "uxToolStripOtros"
                .RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
                .Text = "Otros"
                .Size = New System.Drawing.Size(27, 27)
            End With
        End If

        Dim myToolStripButoma As ToolStripButton
        myToolStripButoma = New ToolStripButton
        myToolStripButoma.Text = "Empresa16"
        myToolStripButoma.ToolTipText = "Centros de trabajo"
        myToolStripButoma.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        myToolStripButoma.AutoSize = False
        myToolStripButoma.AutoToolTip = False
        ' Only the image is drawn, so the Text value is not shown on the button.
        myToolStripButoma.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ' The handler is kept in Tag and not attached to Click. Nothing in this class subscribes
        ' to Click, so changing what Tag holds changes how the button is wired.
        myToolStripButoma.Tag = New System.EventHandler(AddressOf CentrosTrabajo)
        myToolStripButoma.Size = New System.Drawing.Size(24, 24)
        myToolStripButoma.Name = "uxToolStripButtonCentrosTrabajo"
        ' Each call adds a new button with this Name. The constructor is the only caller, so there
        ' is one button per instance.
        myToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {myToolStripButoma})

        myToolStripPanel.Controls.Add(myToolStripOtros)

    End Sub

    ''' <summary>Abre los centros de trabajo del registro actual
    ''' </summary>
    ''' <param name="sender">Objeto que lanza el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    ''' <remarks></remarks>
    Private Sub CentrosTrabajo(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The form is created before the Try, so a failure in its constructor is not logged here.
        Dim myCentrosTrabajoForm As New CentrosTrabajoForm
        Dim myFila As DataRow
        Try

            ' Only the current record is used, so this opens exactly one owner, unlike the
            ' calendar menu, which takes every selected row.
            myFila = Recursos.Comun.ControlUX.CogeRegistroActual(myForm.GridPrincipal)
            If myFila Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Centros de trabajo")
                myCentrosTrabajoForm.Dispose()
                Exit Sub
            End If
            myCentrosTrabajoForm.IdTipoPropietario = iIdTipoPropietario
            ' A null Id cell makes CInt throw; the error is logged and no window opens.
            myCentrosTrabajoForm.IdPropietario = CInt(myFila.Item(myForm.NombreIdRegistro))
            myCentrosTrabajoForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myCentrosTrabajoForm.Show()

        Catch ex As Exception

            Recursos.Comun.ControlErrores.Log(ex, myForm)
            myCentrosTrabajoForm.Dispose()

        End Try

    End Sub

End Class
