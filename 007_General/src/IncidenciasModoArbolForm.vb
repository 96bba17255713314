Imports Recursos
Imports Recursos.Comun

''' <summary>The incidents beside the query trees of their owners (ProcSelectArbolConsulta over the
''' associated owner): picking a node whose type has incidents lists that owner's incidents.</summary>
Public Class IncidenciasModoArbolForm
    Inherits IncidenciasConArbolForm

    ''' <summary>
    ''' With no procedure name set, the form behaves like its base, without trees or tree-driven
    ''' searches.
    ''' </summary>
    Public Property ProcSelectArbolConsulta As String

    Public Overrides Sub PreInicializacion()
        MyBase.PreInicializacion()
        Try
            If String.IsNullOrEmpty(ProcSelectArbolConsulta) Then Return
            ' The associated owner's id is passed as text, and both tree controls are filled from
            ' the same procedure.
            CargaConsultas(ProcSelectArbolConsulta, IdPropietario_Asociado.ToString, uxcmbConsulta, uxArbol_v1, uxArbol_v2)
            ' Both trees share one handler, so a selection in either runs the same search.
            AddHandler uxArbol_v1.AfterSelect, AddressOf Arbol_AfterSelect
            AddHandler uxArbol_v2.AfterSelect, AddressOf Arbol_AfterSelect
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    Private Sub Arbol_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        Try
            ' Key is the owner type and Value the owner; a node with no usable type (0 or less)
            ' leaves the filters and results unchanged.
            Dim propietario As KeyValuePair(Of Integer, Integer) = PropietarioDelNodo(e.Node, True)
            If propietario.Key <= 0 Then Return
            ' Each filter is ticked before its value is set, so Busqueda applies both the type and
            ' the owner.
            uxfltTipoPropietario_Asociado.Checked = True
            ControlUX.PonerValor(propietario.Key, uxfltTipoPropietario_Asociado.ComboBox)
            uxfltPropietario_Asociado.Checked = True
            uxfltPropietario_Asociado.Valor = propietario.Value
            Busqueda()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[Arbol_AfterSelect]")
        End Try
    End Sub
End Class
