''' <summary>
''' Adds a contacts button to a search form's top toolbar panel when the module is constructed, and
''' opens the contacts window for the row selected in that form's grid. The constructor stores the
''' form and both owner-type ids, then builds the button at once, so the form's tool strip container
''' must already exist. The button keeps its click routine as an EventHandler in its Tag. When that
''' routine runs, it reads the current grid row, copies the stored ids and the row's identifier into
''' a new contacts form, and shows it as an MDI child of the main window.
''' </summary>
Public Class ModuloPersonasContacto
    Dim myForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    Dim iIdTipoPropietario As Integer
    Dim iIdTipoPropietarioContactos As Integer

    Public Sub New(ByRef form As Recursos.Comun.ControlUX.GalvaraFormBusqueda, ByVal IdTipoPropietario As Integer, _
                   ByVal IdTipoPropietarioContactos As Integer)
        myForm = form
        iIdTipoPropietario = IdTipoPropietario
        iIdTipoPropietarioContactos = IdTipoPropietarioContactos
        AgregaBarraModulo()
    End Sub

    Private Sub AgregaBarraModulo()
        Dim toolStrip As ToolStrip
        Dim b As ToolStripButton

        ' A form with no tool strip container gets no button, and construction still completes
        ' without error.
        If myform.ToolStripContainer Is Nothing Then
            Exit Sub
        End If
        With myForm.ToolStripContainer.TopToolStripPanel
            ' An existing "uxToolStripOtros" strip is reused, so several modules can put their
            ' buttons on one shared bar.
            If .Controls.ContainsKey("uxToolStripOtros") Then
                '' Recuperación del toolStrip si ya existe
                toolStrip = DirectCast(.Controls("uxToolStripOtros"), ToolStrip)
            Else
                '' toolStrip no existe y  se crea
                toolStrip = New ToolStrip()
                toolStrip.BackgroundImageLayout = ImageLayout.Stretch
                toolStrip.Dock = DockStyle.Right
                toolStrip.GripStyle = ToolStripGripStyle.Hidden
                toolStrip.Name = "uxToolStripOtros"
                toolStrip.RenderMode = ToolStripRenderMode.Professional
                toolStrip.Text = "Otros"
                toolStrip.Size = New System.Drawing.Size(27, 27)
            End If


            b = New ToolStripButton
            b.Text = "Contacto16"
            b.ToolTipText = "Personas de contacto"
            b.TextImageRelation = TextImageRelation.ImageAboveText
            b.AutoSize = False
            b.AutoToolTip = False
            b.DisplayStyle = ToolStripItemDisplayStyle.Image
            ' No Click event is wired here; the routine is only stored in Tag.
            b.Tag = New System.EventHandler(AddressOf PersonasContacto)
            b.Size = New System.Drawing.Size(24, 24)
            b.Name = "uxToolStripButtonPersonasContacto"
            toolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {b})
            '' Incorporar barra al panel
            .Controls.Add(toolStrip)

        End With

    End Sub
    Private Sub PersonasContacto(ByVal sender As System.Object, ByVal e As EventArgs)
        Dim myFormChild As New PersonasContactoForm
        Dim myRow As DataRow
        Try

            ' An empty or absent selection shows a message, and no window opens.
            myRow = Recursos.Comun.ControlUX.CogeRegistroActual(myForm.GridPrincipal)
            If myRow Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Personas de contacto")
                Exit Sub
            End If
            myFormChild.IdTipoPropietario = iIdTipoPropietario
            myFormChild.IdTipoPropietarioContactos = iIdTipoPropietarioContactos
            ' The identifier is read from the column that the form names in NombreIdRegistro.
            myFormChild.IdPropietario = myRow(myForm.NombreIdRegistro)
            myFormChild.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myFormChild.Show()
        Catch ex As Exception
            ' Any failure is logged with the search form instead of propagating to the caller.
            Recursos.Comun.ControlErrores.Log(ex, myForm)
        End Try


    End Sub
End Class
