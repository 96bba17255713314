Imports Recursos
Imports Recursos.Comun.ControlUX

' The events with which the contacts' list screens tell that a search starts and ends.
Public Delegate Sub InicioBusquedaEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub FinBusquedaEventHandler(ByVal sender As Object, ByVal e As EventArgs)

''' <summary>The owner finders of the contacts' list screens, set up from up_ContactosTiposPropietarios.</summary>
Friend Module ContactosPropietarios

    ''' <summary>Points an owner finder at the records of an owner type; returns the type's list screen
    ''' ("Assembly.Form"), or an empty string when the type has no row.</summary>
    Friend Function ConfiguraFiltroPropietario(ByVal filtro As FiltroBuscar, ByVal idTipoPropietario As Object, ByVal idPropietario As Integer) As String
        filtro.TextoTextBox = ""
        filtro.Valor = 0
        Dim dr As DataRow = Nothing
        If Not Comun.Datos.IsNullOrNothingOrEmpty(idTipoPropietario) Then dr = Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", idTipoPropietario)
        If dr Is Nothing Then
            filtro.ProcSelect = String.Empty
            Return String.Empty
        End If
        filtro.Texto = dr("Nombre")
        filtro.NombreParametroFiltrado = dr("ParametroBuscar").ToString
        filtro.MiembroValor = dr("RegistroId").ToString
        filtro.MiembroMostrar = dr("RegistroMostrar").ToString
        filtro.ProcSelect = dr("ProcedimientoSelect").ToString
        ' A preset owner narrows the finder's records to that one.
        If idPropietario > 0 Then
            filtro.ParametrosSelect.Parametros.Clear()
            filtro.ParametrosSelect.Parametros.Add(dr("RegistroId").ToString, idPropietario)
            filtro.CargaDatos()
        End If
        Return dr("Formulario").ToString
    End Function

    ''' <summary>Opens the owner type's list screen to pick an owner into the finder.</summary>
    Friend Sub SeleccionaPropietario(ByVal formulario As String, ByVal filtro As FiltroBuscar)
        If String.IsNullOrEmpty(formulario) Then Return
        Dim posicion As Integer = InStrRev(formulario, ".")
        Dim ensamblado As Reflection.Assembly = If(posicion > 0, Reflection.Assembly.Load(Left(formulario, posicion - 1)), Reflection.Assembly.GetEntryAssembly())
        Dim objeto As Object = Nothing
        Dim tipo As Type = Nothing
        Comun.WindowsAPI.CogerObjetosParaInvocacion(ensamblado, objeto, tipo, Mid(formulario, posicion + 1), Nothing)
        Dim selector As IRegistroSeleccionable = CType(objeto, IRegistroSeleccionable)
        selector.ModoSeleccion = True
        selector.ShowDialog()
        filtro.TextoTextBox = selector.NombreRegistroSeleccionado
        filtro.Valor = selector.IdRegistroSeleccionado
    End Sub

    ''' <summary>Shows each row by its level (0 contact, 1 date group, 2 person group) as visibles says.</summary>
    Friend Sub MuestraNiveles(ByVal grid As DataGridView, ByVal columnaNivel As DataGridViewColumn, ByVal ParamArray visibles() As Boolean)
        If grid.DataSource Is Nothing Then Return
        ' A bound grid cannot hide its current row while its binding runs.
        grid.BindingContext(grid.DataSource).SuspendBinding()
        For Each fila As DataGridViewRow In grid.Rows
            Dim nivel As Integer = CInt(Comun.Datos.IsNullOrNothing(fila.Cells(columnaNivel.Index).Value, 0))
            If nivel >= 0 AndAlso nivel < visibles.Length Then fila.Visible = visibles(nivel)
        Next
        grid.BindingContext(grid.DataSource).ResumeBinding()
    End Sub

    ''' <summary>Paints each row with the colour of its level's legend.</summary>
    Friend Sub PintaNiveles(ByVal grid As DataGridView, ByVal columnaNivel As DataGridViewColumn, ByVal ParamArray colores() As Color)
        For Each fila As DataGridViewRow In grid.Rows
            Dim nivel As Integer = CInt(Comun.Datos.IsNullOrNothing(fila.Cells(columnaNivel.Index).Value, 0))
            If nivel >= 0 AndAlso nivel < colores.Length Then fila.DefaultCellStyle.BackColor = colores(nivel)
        Next
    End Sub

    ''' <summary>Counts the contacts (level 0) planned (0) and done (1).</summary>
    Friend Sub CuentaContactos(ByVal tabla As DataTable, ByVal planificados As Control, ByVal realizados As Control, ByVal total As Control)
        Dim filas = If(tabla Is Nothing, New List(Of DataRow), tabla.AsEnumerable().Where(Function(r) Not tabla.Columns.Contains("Nivel") OrElse CInt(Comun.Datos.IsNullOrNothing(r("Nivel"), 0)) = 0).ToList())
        Dim hechos As Integer = filas.Where(Function(r) tabla.Columns.Contains("PlanificadoRealizado") AndAlso CInt(Comun.Datos.IsNullOrNothing(r("PlanificadoRealizado"), 0)) = 1).Count()
        realizados.Text = hechos.ToString
        planificados.Text = (filas.Count - hechos).ToString
        total.Text = filas.Count.ToString
    End Sub
End Module
