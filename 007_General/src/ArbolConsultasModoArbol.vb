Imports Recursos

''' <summary>The query trees of the screens' tree mode: a combo lists the queries of ProcSelectArbolConsulta
''' (its table 0, whose column Tabla is the index of the table that holds each tree, and Version 1 or 2
''' the tree control that draws it).</summary>
Friend Module ArbolConsultasModoArbol

    Friend Function CargaConsultas(ByVal procedimiento As String, ByVal cadenaIds As String, ByVal combo As LabelCombo, ByVal arbol1 As ArbolConsultas, ByVal arbol2 As ArbolConsultas_v2) As DataSet
        Dim tablas As DataSet = Comun.Datos.SelectDataSet(procedimiento, "@CadenaIds", cadenaIds)
        If tablas.Tables.Count = 0 Then Return tablas
        combo.ComboBox.ValueMember = "Tabla"
        combo.ComboBox.DisplayMember = "Nombre"
        combo.ComboBox.DataSource = tablas.Tables(0)
        AddHandler combo.ComboBox.SelectedValueChanged, Sub() MuestraConsulta(tablas, combo, arbol1, arbol2)
        MuestraConsulta(tablas, combo, arbol1, arbol2)
        Return tablas
    End Function

    Private Sub MuestraConsulta(ByVal tablas As DataSet, ByVal combo As LabelCombo, ByVal arbol1 As ArbolConsultas, ByVal arbol2 As ArbolConsultas_v2)
        Dim consulta As DataRow = Comun.ControlUX.CogeRegistroActual(combo.ComboBox)
        If consulta Is Nothing Then Return
        Dim version2 As Boolean = consulta.Table.Columns.Contains("Version") AndAlso CInt(Comun.Datos.IsNullOrNothing(consulta("Version"), 1)) = 2
        arbol1.Visible = Not version2
        arbol2.Visible = version2
        If version2 Then
            arbol2.TablaConsulta = tablas.Tables(CInt(consulta("Tabla")))
        Else
            arbol1.TablaConsulta = tablas.Tables(CInt(consulta("Tabla")))
        End If
    End Sub

    ''' <summary>The owner a node stands for, as contacts' (or incidents') owner type and id; type 0 when its type has none.</summary>
    Friend Function PropietarioDelNodo(ByVal nodo As TreeNode, ByVal deIncidencias As Boolean) As KeyValuePair(Of Integer, Integer)
        Dim nodo1 As ArbolConsultas.NodoArbol = TryCast(nodo, ArbolConsultas.NodoArbol)
        Dim nodo2 As ArbolConsultas_v2.NodoArbol = TryCast(nodo, ArbolConsultas_v2.NodoArbol)
        If nodo1 IsNot Nothing AndAlso nodo1.Tipo IsNot Nothing Then
            Return New KeyValuePair(Of Integer, Integer)(If(deIncidencias, nodo1.Tipo.IdTipoPropietarioIncidencia, nodo1.Tipo.IdTipoPropietarioContacto), nodo1.Id)
        ElseIf nodo2 IsNot Nothing AndAlso nodo2.Tipo IsNot Nothing Then
            Return New KeyValuePair(Of Integer, Integer)(If(deIncidencias, nodo2.Tipo.IdTipoPropietarioIncidencia, nodo2.Tipo.IdTipoPropietarioContacto), nodo2.Id)
        End If
        Return New KeyValuePair(Of Integer, Integer)(0, 0)
    End Function
End Module
