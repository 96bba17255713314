' Adds a shipping addresses button to a shared "Otros" strip on a search form's top panel and
' opens the addresses window for the current row. The strip is looked up by name first, so several
' modules built on one form can put their buttons on the same strip, and the first one creates it.
' Unlike the curriculum buttons, the handler works on a single record: the grid's current row,
' whose id column gives the owner id.
Imports Recursos
Imports System.Windows.Forms


Public Class ModuloDireccionesEnvio

    Private myForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    Private iIdTipoPropietario As Integer

    Public Sub New(ByRef form As Recursos.Comun.ControlUX.GalvaraFormBusqueda, ByVal IdTipoPropietario As Integer)
        myForm = form
        iIdTipoPropietario = IdTipoPropietario

        AgregaBarraModulo()
    End Sub


    Private Sub AgregaBarraModulo()
        ' Agregamos los iconos de la barra, y sus eventos Tags

        If myForm.ToolStripContainer Is Nothing Then Exit Sub

        Dim toolStr As ToolStrip
        Dim ToolStripPanel As ToolStripPanel = myForm.ToolStripContainer.TopToolStripPanel


        ' Reusing the strip by name keeps one Otros strip per panel, and a missing strip is built
        ' with the same look as the curriculum strip.
        If ToolStripPanel.Controls.ContainsKey("uxToolStripOtros") Then
            toolStr = ToolStripPanel.Controls("uxToolStripOtros")
        Else
            toolStr = New ToolStrip
            toolStr.BackgroundImageLayout = ImageLayout.Stretch
            toolStr.Dock = DockStyle.Right
            toolStr.GripStyle = ToolStripGripStyle.Hidden
            toolStr.Name = "uxToolStripOtros"
            toolStr.RenderMode = ToolStripRenderMode.Professional
            toolStr.Text = "Otros"
            toolStr.Size = New System.Drawing.Size(27, 27)
        End If

        Dim toolStrButtonDireccionesEnvio = New ToolStripButton
        toolStrButtonDireccionesEnvio.Text = "MailSalida16"
        toolStrButtonDireccionesEnvio.ToolTipText = "Direcciones de envío"
        toolStrButtonDireccionesEnvio.TextImageRelation = TextImageRelation.ImageAboveText
        toolStrButtonDireccionesEnvio.AutoSize = False
        toolStrButtonDireccionesEnvio.AutoToolTip = False
        toolStrButtonDireccionesEnvio.DisplayStyle = ToolStripItemDisplayStyle.Image
        ' As with the curriculum buttons, the handler is stored in Tag and not attached to Click.
        toolStrButtonDireccionesEnvio.Tag = New EventHandler(AddressOf DireccionesEnvio)
        toolStrButtonDireccionesEnvio.Size = New System.Drawing.Size(24, 24)
        toolStrButtonDireccionesEnvio.Name = "uxToolStripButtonDireccionesEnvio"

        toolStr.Items.AddRange(New ToolStripItem() {toolStrButtonDireccionesEnvio})

        ToolStripPanel.Controls.Add(toolStr)
    End Sub


    Private Sub DireccionesEnvio(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim drActual As DataRow
        Dim frm As New DireccionesEnvioForm
        Try
            ' Only the current row is used, and Nothing means no row is current, so the user is
            ' told and no window opens.
            drActual = Comun.ControlUX.CogeRegistroActual(myForm.GridPrincipal)
            If drActual Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Direcciones de envío")
                Exit Sub
            End If
            frm.IdTipoPropietario = iIdTipoPropietario
            ' The id column named by the host is read and converted. A DBNull or non-numeric value
            ' throws and ends in the Catch below, while a value of 42 opens the addresses of owner
            ' 42.
            frm.IdPropietario = CInt(drActual(myForm.NombreIdRegistro))
            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, myForm)
        End Try
    End Sub


End Class
