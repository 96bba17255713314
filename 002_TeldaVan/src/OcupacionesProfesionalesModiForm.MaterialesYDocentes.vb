' Edits two in-memory lists on the form: the semester materials grid and the teachers grid, each
' backed by a DataTable. Three combos (material type, material, shipping) feed both adding and
' modifying, and clicking a grid row copies that row's ids back into the combos. Choosing a
' material type re-filters the material combo, so the type must be set before the material.
Imports Recursos.Comun

Partial Public Class OcupacionesProfesionalesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' Checks the three combos in on-screen order and focuses the first empty one. It then appends
    ''' a row holding both the ids and the visible texts, so the grid can show names without a
    ''' lookup.
    ''' </summary>
    Private Sub uxbtnAñadirMaterialSemestre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirMaterialSemestre.Click

        If uxcmbTipoMaterial.SelectedIndex = -1 Then
            MsgBox("Seleccione un tipo de material.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            uxcmbTipoMaterial.Focus()

            Return
        End If

        If uxcmbMaterial.SelectedIndex = -1 Then
            MsgBox("Seleccione un material.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            uxcmbMaterial.Focus()

            Return
        End If

        If uxcmbEnvio.SelectedIndex = -1 Then
            MsgBox("Seleccione un envío.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            uxcmbEnvio.Focus()

            Return
        End If

        Dim mydatarow As DataRow

        ' NewRow gives a detached row with the table's schema, and it appears in the grid only
        ' after Rows.Add.
        mydatarow = myDataTableMaterialesSemestre.NewRow

        mydatarow.Item("IdTipoMaterial") = uxcmbTipoMaterial.SelectedValue
        mydatarow.Item("IdTipoEnvio") = uxcmbEnvio.SelectedValue
        mydatarow.Item("TipoMaterial") = uxcmbTipoMaterial.Text
        mydatarow.Item("IdManual") = uxcmbMaterial.SelectedValue
        mydatarow.Item("Manual") = uxcmbMaterial.Text
        mydatarow.Item("TipoEnvio") = uxcmbEnvio.Text

        myDataTableMaterialesSemestre.Rows.Add(mydatarow)

    End Sub

    ''' <summary>
    ''' Uses the same checks as adding but overwrites the grid's current row in place. That row
    ''' already belongs to the table, so no Add is needed.
    ''' </summary>
    Private Sub uxbtnModificarMaterialSemestre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarMaterialSemestre.Click

        If uxcmbTipoMaterial.SelectedIndex = -1 Then
            MsgBox("Seleccione un tipo de material.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            uxcmbTipoMaterial.Focus()

            Return
        End If

        If uxcmbMaterial.SelectedIndex = -1 Then
            MsgBox("Seleccione un material.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            uxcmbMaterial.Focus()

            Return
        End If

        If uxcmbEnvio.SelectedIndex = -1 Then
            MsgBox("Seleccione un envío.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            uxcmbEnvio.Focus()

            Return
        End If

        Dim mydatarow As DataRow

        mydatarow = CogeRegistroActual(uxgrdMaterialesSemestre)

        ' Nothing here means there is no current grid row to overwrite.
        If mydatarow Is Nothing Then
            MsgBox("Seleccione un módulo.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            Return
        End If

        mydatarow.Item("IdTipoMaterial") = uxcmbTipoMaterial.SelectedValue
        mydatarow.Item("IdTipoEnvio") = uxcmbEnvio.SelectedValue
        mydatarow.Item("TipoMaterial") = uxcmbTipoMaterial.Text
        mydatarow.Item("IdManual") = uxcmbMaterial.SelectedValue
        mydatarow.Item("Manual") = uxcmbMaterial.Text
        mydatarow.Item("TipoEnvio") = uxcmbEnvio.Text

    End Sub

    Private Sub uxbtnEliminarMaterialSemestre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarMaterialSemestre.Click

        EliminarRegistro(uxgrdMaterialesSemestre)

    End Sub

    ''' <summary>
    ''' Loads the clicked row into the combos so it can be changed and saved with the modify button.
    ''' </summary>
    Private Sub uxgrdMaterialesSemestre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxgrdMaterialesSemestre.Click

        Dim myDataRow As DataRow

        myDataRow = CogeRegistroActual(uxgrdMaterialesSemestre)

        If myDataRow Is Nothing Then
            Return
        End If

        ' The order matters because setting the type can fire its SelectedIndexChanged handler,
        ' which rebinds the material combo. A material set before that would be lost.
        uxcmbTipoMaterial.SelectedValue = myDataRow.Item("IdTipoMaterial")
        uxcmbMaterial.SelectedValue = myDataRow.Item("IdManual")
        uxcmbEnvio.SelectedValue = myDataRow.Item("IdTipoEnvio")

    End Sub

    Private Sub uxcmbTipoMaterial_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoMaterial.SelectedIndexChanged

        If uxcmbTipoMaterial.SelectedIndex = -1 Then
            Exit Sub
        End If


        ' Skips filtering while the material table has not been assigned.
        If myDataTableMaterial Is Nothing Then
            Return
        End If

        ' Filters by type id, so a selected value of 3 yields "IdTipoManual = 3". A DataTable
        ' bound as DataSource is shown through its DefaultView, so this filter and the name sort
        ' reach the combo.
        myDataTableMaterial.DefaultView.RowFilter = "IdTipoManual = " & uxcmbTipoMaterial.SelectedValue
        myDataTableMaterial.DefaultView.Sort = "Nombre"

        uxcmbMaterial.DisplayMember = "Nombre"
        uxcmbMaterial.ValueMember = "IdManual"
        uxcmbMaterial.DataSource = myDataTableMaterial


    End Sub

    Private Sub uxbtnAnadirDocente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAnadirDocente.Click

        If uxcmbDocente.SelectedIndex = -1 Then
            MsgBox("Seleccione un docente.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")

            uxcmbDocente.Focus()

            Return
        End If

        ' Refuses a teacher whose IdPersonal is already listed, so each teacher appears at most
        ' once.
        If CompruebaValorRegistro(myDataTableDocentes, "IdPersonal", uxcmbDocente.SelectedValue) IsNot Nothing Then
            MsgBox("El docente se ya se encuentra en la lista.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Añadir docente")
            Return
        End If

        Dim myDataRow As DataRow

        myDataRow = myDataTableDocentes.NewRow

        myDataRow.Item("IdPersonal") = uxcmbDocente.SelectedValue
        myDataRow.Item("Docente") = uxcmbDocente.Text

        myDataTableDocentes.Rows.Add(myDataRow)

    End Sub

    Private Sub uxbtnEliminarDocente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarDocente.Click

        ' Removal of the selected row is left to EliminarRegistro, as it is for materials.
        EliminarRegistro(uxgrdDocentes)

    End Sub

End Class
