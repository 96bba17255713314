' Adds a Curriculums toolbar to a search form's top tool strip panel and opens curriculum windows
' for the selected records. The constructor stores the host form and owner type id, then builds
' the strip at once, so the host's ToolStripContainer must already exist or no toolbar is added.
' Each of the two buttons carries its handler as an EventHandler in its Tag rather than as a Click
' subscription. Both handlers read the selected ids from the host's main grid as one comma-joined
' string, stop with a message when it is empty, and otherwise hand the ids and owner type to a new
' MDI child of the main window.
Imports Recursos
Imports System.Windows.Forms
Public Class ModuloCurriculum

    ''' <summary>
    ''' Host search form, which supplies the tool strip container, the main grid and the name of the
    ''' id column.
    ''' </summary>
    Private myForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    ''' <summary>
    ''' Owner type id, passed unchanged to both forms this module opens.
    ''' </summary>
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

        ' A new strip is built on every call with no lookup by name, so constructing this class
        ' twice on one form adds a second strip with the same name.
        toolStr = New ToolStrip
        toolStr.BackgroundImageLayout = ImageLayout.Stretch
        toolStr.Dock = DockStyle.Right
        toolStr.GripStyle = ToolStripGripStyle.Hidden
        toolStr.Name = "uxToolStripCurriculums"
        toolStr.RenderMode = ToolStripRenderMode.Professional
        toolStr.Text = "Curriculums"
        toolStr.Size = New System.Drawing.Size(27, 27)

        Dim toolStrButtonCurriculum = New ToolStripButton
        toolStrButtonCurriculum.Text = "BolsaEmpleo16"
        toolStrButtonCurriculum.ToolTipText = "Curriculums"
        toolStrButtonCurriculum.TextImageRelation = TextImageRelation.ImageAboveText
        toolStrButtonCurriculum.AutoSize = False
        toolStrButtonCurriculum.AutoToolTip = False
        toolStrButtonCurriculum.DisplayStyle = ToolStripItemDisplayStyle.Image
        ' The handler lives only in Tag and nothing here wires Click, so the button does nothing
        ' on click unless other code invokes the delegate stored there.
        toolStrButtonCurriculum.Tag = New EventHandler(AddressOf Curriculums)
        toolStrButtonCurriculum.Size = New System.Drawing.Size(24, 24)
        toolStrButtonCurriculum.Name = "uxToolStripButtonCurriculums"

        Dim toolStrButtonNuevoCurriculum = New ToolStripButton
        toolStrButtonNuevoCurriculum.Text = "BlocLapizAsignar16"
        toolStrButtonNuevoCurriculum.ToolTipText = "Nuevo curriculum"
        toolStrButtonNuevoCurriculum.TextImageRelation = TextImageRelation.ImageAboveText
        toolStrButtonNuevoCurriculum.AutoSize = False
        toolStrButtonNuevoCurriculum.AutoToolTip = False
        toolStrButtonNuevoCurriculum.DisplayStyle = ToolStripItemDisplayStyle.Image
        toolStrButtonNuevoCurriculum.Tag = New EventHandler(AddressOf NuevoCurriculum)
        toolStrButtonNuevoCurriculum.Size = New System.Drawing.Size(24, 24)
        toolStrButtonNuevoCurriculum.Name = "uxToolStripButtonNuevoCurriculum"

        toolStr.Items.AddRange(New ToolStripItem() {toolStrButtonCurriculum, toolStrButtonNuevoCurriculum})

        ToolStripPanel.Controls.Add(toolStr)
    End Sub


    Private Sub Curriculums(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form is created before the selection check, so when nothing is selected it is simply
        ' dropped without being shown.
        Dim frm As New CurriculumsForm
        Dim sText As String

        Try
            ' The grid, the id column name and a comma separator are passed to the helper, which
            ' yields all selected ids as one string.
            sText = Recursos.Comun.ControlUX.CreaListaEnteros(myForm.GridPrincipal, myForm.NombreIdRegistro, ",")
            ' Null and empty both count as no selection, and the window is not opened.
            If String.IsNullOrEmpty(sText) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Curriculums")
                Exit Sub
            End If
            frm.IdTipoPropietarioCurriculums = iIdTipoPropietario
            frm.CadenaIdsPropietarios = sText
            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()
        Catch ex As Exception
            ' Any failure, in the helper or in Show, is logged against the host form instead of
            ' reaching the toolbar.
            Comun.ControlErrores.Log(ex, myForm)
        End Try
    End Sub


    Private Sub NuevoCurriculum(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New CurriculumsModiForm
        Dim sText As String

        Try
            ' Same selection rule as Curriculums: the new-curriculum form receives every selected
            ' owner id, not just the current row.
            sText = Recursos.Comun.ControlUX.CreaListaEnteros(myForm.GridPrincipal, myForm.NombreIdRegistro, ",")
            If String.IsNullOrEmpty(sText) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Curriculums")
                Exit Sub
            End If
            frm.IdTipoPropietarioCurriculum = iIdTipoPropietario
            frm.CadenaIdsPropietarios = sText
            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, myForm)
        End Try
    End Sub

End Class
