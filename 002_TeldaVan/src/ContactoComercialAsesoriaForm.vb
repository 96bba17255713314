Imports Recursos.Comun
Imports Recursos.Declaraciones

''' <summary>
''' Commercial contacts made with advisory firms; from the entities' list it shows those of one firm,
''' whose new contacts it presets.
''' </summary>
Public Class ContactoComercialAsesoriaForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    Friend WithEvents uxToolStripGeneral As New ToolStrip With {.Name = "uxToolStripGeneral"}
    Friend WithEvents uxToolStripButtonNuevo As New ToolStripButton("Nuevo") With {.Name = "uxToolStripButtonNuevo"}
    Friend WithEvents uxToolStripButtonModificar As New ToolStripButton("Modificar") With {.Name = "uxToolStripButtonModificar"}
    Friend WithEvents uxToolStripButtonEliminar As New ToolStripButton("Eliminar") With {.Name = "uxToolStripButtonEliminar"}
    Friend WithEvents uxToolStripButtonSalir As New ToolStripButton("Salir") With {.Name = "uxToolStripButtonSalir"}
    ''' <summary>
    ''' The grid is read-only with whole-row selection and no new-row line, so CogeRegistroActual
    ''' returns a real contact row or nothing, never a blank placeholder row.
    ''' </summary>
    Friend WithEvents uxgrdContactos As New DataGridView With {.Name = "uxgrdContactos", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

    ''' <summary>
    ''' Each AbreContacto call replaces this reference with a new edit form, so it always points at
    ''' the most recently opened one.
    ''' </summary>
    Private myModiForm As ContactoComercialAsesoriaModiForm

    ''' <summary>True when the entities' list opened it for the firm IdAsesoria.</summary>
    Public Property LlamadoDesdeEntidades As Boolean
    ''' <summary>
    ''' IdAsesoria is only used when LlamadoDesdeEntidades is True: it then filters the load query
    ''' and is copied onto every edit form opened from here.
    ''' </summary>
    Public Property IdAsesoria As Integer

    Public Sub New()
        Text = "Contactos comerciales de asesorías"
        Size = New Size(800, 500)
        ' NombreId is the parameter name sent to ProcDelete, and NombreIdRegistro is the column
        ' the id is read from in each grid row.
        NombreId = "@IdEntidadContactoComercial"
        NombreIdRegistro = "IdEntidadContactoComercial"
        ProcSelect = "up_cf_Entidades_ContactosComerciales_Select"
        ProcDelete = "up_cf_Entidades_ContactosComerciales_Delete"
        GridPrincipal = uxgrdContactos
        uxToolStripGeneral.Items.AddRange({uxToolStripButtonNuevo, uxToolStripButtonModificar, uxToolStripButtonEliminar, uxToolStripButtonSalir})
        ' The grid goes in before the toolbar, so the toolbar docks at the top first and the Fill
        ' grid takes the space left; reversing the two would put the top rows of the grid under
        ' the toolbar.
        Controls.Add(uxgrdContactos)
        Controls.Add(uxToolStripGeneral)
    End Sub

    Private Sub ContactoComercialAsesoriaForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Dim parametros As New Datos.GestorParametros
            ' Without the flag the query runs with an empty parameter set.
            If LlamadoDesdeEntidades Then parametros.Add("@IdAsesoria", IdAsesoria)
            ' myDataTable is kept as the grid's source because deleting removes rows from it
            ' directly instead of reloading.
            myDataTable = Datos.Select(ProcSelect, parametros)
            ControlUX.CargaGrid(myDataTable, uxgrdContactos)
            ActualizaContador()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' An id of 0 opens a blank contact; the caller passes the FinGuardado handler, so new and
    ''' edited contacts can update the grid differently.
    ''' </summary>
    Private Sub AbreContacto(ByVal id As Integer, ByVal fin As EventHandler)
        myModiForm = New ContactoComercialAsesoriaModiForm
        AddHandler myModiForm.FinGuardado, fin
        AddHandler myModiForm.FormClosed, AddressOf ModiForm_FormClosed
        myModiForm.Id = id
        If LlamadoDesdeEntidades Then myModiForm.IdAsesoria = IdAsesoria
        myModiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
        ' Only existing ids go into ColeccionIds, which AvisoEnUso checks before a delete; a new
        ' contact has no id yet.
        If id <> 0 Then ColeccionIds.Add(id)
        myModiForm.Show()
    End Sub

    Private Sub uxToolStripButtonNuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxToolStripButtonNuevo.Click
        AbreContacto(0, AddressOf ModiForm_FinGuardado_Nuevo)
    End Sub

    Private Sub uxToolStripButtonModificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxToolStripButtonModificar.Click
        Dim fila As DataRow = ControlUX.CogeRegistroActual(uxgrdContactos)
        If fila Is Nothing Then
            MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
        Else
            AbreContacto(CInt(fila(NombreIdRegistro)), AddressOf ModiForm_FinGuardado_Modi)
        End If
    End Sub

    Private Sub uxToolStripButtonEliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxToolStripButtonEliminar.Click
        Try
            Dim fila As DataRow = ControlUX.CogeRegistroActual(uxgrdContactos)
            If fila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
            ElseIf Not AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", fila) AndAlso
                   MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                ' The database delete runs first; if it throws, the row stays in the grid and the
                ' error is logged.
                Datos.Execute(ProcDelete, NombreId, fila(NombreIdRegistro))
                fila.Delete()
                ' AcceptChanges drops the deleted row from the table at once, so the counter that
                ' follows counts only the remaining rows.
                myDataTable.AcceptChanges()
                ActualizaContador()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxToolStripButtonSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxToolStripButtonSalir.Click
        Close()
    End Sub
End Class
