' Shows two independent panes, upper and lower, each holding a query tree and an embedded files
' form. PreInicializacion loads one DataSet, binds it to both query combos and wires the tree
' selection handlers. The embedded forms are docked but stay hidden. Picking a query in a combo
' reads its Version and fills the matching tree version with the chosen table. Selecting a tree
' node whose type has a positive owner type id gives that pane's embedded form the owner data and
' reinitialises it; any other node hides that form.
Imports Recursos
Imports Recursos.Comun

Public Class Archivos2ModoArbolForm
    Inherits Archivos2Form

    ''' <summary>
    ''' Name of the procedure run by Datos.SelectDataSet with the owner id string. It must be set
    ''' before PreInicializacion, because the load only happens when this value is non-empty.
    ''' </summary>
    Private _ProcSelectArbolConsulta As String
    ''' <summary>
    ''' Table 0 lists the available queries with columns Tabla, Nombre and optionally Version. The
    ''' other tables hold tree data and are reached by the integer in Tabla.
    ''' </summary>
    Private TablasConsulta As DataSet
    ''' <summary>
    ''' Each pane owns one embedded files form, created with the field and reused for every node
    ''' selection instead of being recreated.
    ''' </summary>
    Private myFormArchivos_Up As New myClassFormArchivos
    Private myFormArchivos_Down As New myClassFormArchivos
    ''' <summary>
    ''' Start at 1, so until a combo value change runs, the selection handlers treat nodes as
    ''' version 1 nodes.
    ''' </summary>
    Private iVersion_Up As Integer = 1
    Private iVersion_Down As Integer = 1

    Public Property ProcSelectArbolConsulta() As String
        Get
            Return _ProcSelectArbolConsulta
        End Get
        Set(ByVal value As String)
            _ProcSelectArbolConsulta = value
        End Set
    End Property

    ''' <summary>
    ''' Runs the base setup first, then loads and binds the query list, docks both embedded forms
    ''' and attaches the tree handlers.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            MyBase.PreInicializacion()
            Me.PropiedadesVisuales.MostrandoMultiples = True
            uxSplitContainerRaiz.Panel2Collapsed = False

            ' The DataSet is fetched only once. If no procedure name was given it stays Nothing,
            ' Tables(0) below throws, and the Catch logs the error.
            If TablasConsulta Is Nothing AndAlso Not String.IsNullOrEmpty(ProcSelectArbolConsulta) Then
                TablasConsulta = Datos.SelectDataSet(_ProcSelectArbolConsulta, "@CadenaIds", Me.PropiedadesDatos.CadenaIdsPropietario)
            End If

            uxcmbConsulta_Up.ComboBox.ValueMember = "Tabla"
            uxcmbConsulta_Up.ComboBox.DisplayMember = "Nombre"
            uxcmbConsulta_Up.ComboBox.DataSource = TablasConsulta.Tables(0)

            uxcmbConsulta_Down.ComboBox.ValueMember = "Tabla"
            uxcmbConsulta_Down.ComboBox.DisplayMember = "Nombre"
            ' The lower combo gets a copy of the table because two controls bound to the same
            ' table on one form share a CurrencyManager. Without the copy, changing one combo
            ' would move the other.
            uxcmbConsulta_Down.ComboBox.DataSource = TablasConsulta.Tables(0).Copy

            With myFormArchivos_Up
                .PropiedadesVarias.MostrarArchivosNoAsignadosPropietario = False
                .PropiedadesVisuales.OcultarFiltros = True
                ' Nothing loads while no node is chosen. The AfterSelect handlers switch this to
                ' True just before PostInicializacion.
                .PropiedadesVisuales.CargarDatosAlIniciar = False
                .PropiedadesVisuales.MostrandoMultiples = True

                ' The form is docked into the right-hand panel of the split container, then hidden
                ' until a suitable node is selected.
                ControlUX.AcoplarFormularioAControl(uxSplitContainerArbol_Up.Panel2, myFormArchivos_Up)
                .Visible = False
            End With

            With myFormArchivos_Down
                .PropiedadesVarias.MostrarArchivosNoAsignadosPropietario = False
                .PropiedadesVisuales.OcultarFiltros = True
                .PropiedadesVisuales.CargarDatosAlIniciar = False
                .PropiedadesVisuales.MostrandoMultiples = True

                ControlUX.AcoplarFormularioAControl(uxSplitContainerArbol_Down.Panel2, myFormArchivos_Down)
                .Visible = False
            End With

            ' Both tree versions of a pane share one handler, which relies on iVersion_Up or
            ' iVersion_Down to choose the node type to cast to.
            AddHandler uxArbol_v1_Up.AfterSelect, AddressOf uxArbol_AfterSelect_Up
            AddHandler uxArbol_v2_Up.AfterSelect, AddressOf uxArbol_AfterSelect_Up
            AddHandler uxArbol_V1_Down.AfterSelect, AddressOf uxArbol_AfterSelect_Down
            AddHandler uxArbol_v2_Down.AfterSelect, AddressOf uxArbol_AfterSelect_Down
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both combos. It switches the visible tree version and hands it the
    ''' selected query table.
    ''' </summary>
    Private Sub uxcmbConsulta_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbConsulta_Up.SelectedValueChanged, uxcmbConsulta_Down.SelectedValueChanged
        Try
            ' The event sender is the inner ComboBox, so it is compared with .ComboBox. Any other
            ' sender is treated as the lower combo.
            If sender Is uxcmbConsulta_Up.ComboBox Then
                If TablasConsulta.Tables(0).Columns.Contains("Version") Then
                    ' Version is read from the combo's current row, with 1 as the default for a
                    ' null value. Without a Version column every query is version 1.
                    iVersion_Up = Datos.IsNullOrNothing(ControlUX.CogeRegistroActual(uxcmbConsulta_Up.ComboBox)("Version"), 1)
                Else
                    iVersion_Up = 1
                End If
                ' A Version other than 1 or 2 leaves both trees and their tables as they were.
                If iVersion_Up = 1 Then
                    uxArbol_v2_Up.Visible = False
                    uxArbol_v1_Up.Visible = True
                    ' SelectedValue comes from the Tabla column. For example, a row with Tabla 3
                    ' shows TablasConsulta.Tables(3) in the tree.
                    uxArbol_v1_Up.TablaConsulta = TablasConsulta.Tables(CInt(uxcmbConsulta_Up.ComboBox.SelectedValue))
                ElseIf iVersion_Up = 2 Then
                    uxArbol_v2_Up.Visible = True
                    uxArbol_v1_Up.Visible = False
                    uxArbol_v2_Up.TablaConsulta = TablasConsulta.Tables(CInt(uxcmbConsulta_Up.ComboBox.SelectedValue))
                End If
            Else
                If TablasConsulta.Tables(0).Columns.Contains("Version") Then
                    iVersion_Down = Datos.IsNullOrNothing(ControlUX.CogeRegistroActual(uxcmbConsulta_Down.ComboBox)("Version"), 1)
                Else
                    iVersion_Down = 1
                End If
                If iVersion_Down = 1 Then
                    uxArbol_v2_Down.Visible = False
                    uxArbol_V1_Down.Visible = True
                    uxArbol_V1_Down.TablaConsulta = TablasConsulta.Tables(CInt(uxcmbConsulta_Down.ComboBox.SelectedValue))
                ElseIf iVersion_Down = 2 Then
                    uxArbol_v2_Down.Visible = True
                    uxArbol_V1_Down.Visible = False
                    uxArbol_v2_Down.TablaConsulta = TablasConsulta.Tables(CInt(uxcmbConsulta_Down.ComboBox.SelectedValue))
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbConsulta_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Configures the upper embedded form from the selected node. The two branches differ only in
    ''' the node type cast, which must match the tree version shown.
    ''' </summary>
    Private Sub uxArbol_AfterSelect_Up(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        Try
            If iVersion_Up = 1 Then
                Dim tvNodo As ArbolConsultas.NodoArbol = e.Node
                ' A node with no Tipo, or with an owner type id of 0 or below, hides the files
                ' form instead of loading it.
                If Not tvNodo.Tipo Is Nothing AndAlso tvNodo.Tipo.IdTipoPropietarioArchivo > 0 Then
                    myFormArchivos_Up.Visible = True

                    ' When the filter group is visible, Filtrar runs with no arguments before the
                    ' new owner is applied.
                    If myFormArchivos_Up.uxgbxFiltros.Visible Then
                        myFormArchivos_Up.Filtrar(Nothing, Nothing)
                    End If

                    ' All owner properties are assigned before PostInicializacion, so it runs with
                    ' the selected node's type, id and name. The create-file option button is
                    ' shared with this form.
                    myFormArchivos_Up.PropiedadesVisuales.CargarDatosAlIniciar = True
                    myFormArchivos_Up.PropiedadesDatos.IdTipoPropietario = tvNodo.Tipo.IdTipoPropietarioArchivo
                    myFormArchivos_Up.PropiedadesDatos.IdPropietario = tvNodo.Id
                    myFormArchivos_Up.PropiedadesDatos.NombrePropietario = tvNodo.Nombre
                    myFormArchivos_Up.OptionButtonCrearArchivo = uxoptCrearArchivo
                    System.Threading.Thread.Sleep(500)
                    myFormArchivos_Up.PostInicializacion()
                Else
                    myFormArchivos_Up.Visible = False
                End If
            ElseIf iVersion_Up = 2 Then
                Dim tvNodo As ArbolConsultas_v2.NodoArbol = e.Node
                If Not tvNodo.Tipo Is Nothing AndAlso tvNodo.Tipo.IdTipoPropietarioArchivo > 0 Then
                    myFormArchivos_Up.Visible = True

                    If myFormArchivos_Up.uxgbxFiltros.Visible Then
                        myFormArchivos_Up.Filtrar(Nothing, Nothing)
                    End If

                    myFormArchivos_Up.PropiedadesVisuales.CargarDatosAlIniciar = True
                    myFormArchivos_Up.PropiedadesDatos.IdTipoPropietario = tvNodo.Tipo.IdTipoPropietarioArchivo
                    myFormArchivos_Up.PropiedadesDatos.IdPropietario = tvNodo.Id
                    myFormArchivos_Up.PropiedadesDatos.NombrePropietario = tvNodo.Nombre
                    myFormArchivos_Up.OptionButtonCrearArchivo = uxoptCrearArchivo
                    System.Threading.Thread.Sleep(500)
                    myFormArchivos_Up.PostInicializacion()
                Else
                    myFormArchivos_Up.Visible = False
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxArbol_AfterSelect_Up]")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors uxArbol_AfterSelect_Up for the lower pane, using iVersion_Down and
    ''' myFormArchivos_Down. The create-file option button is the same one both panes use.
    ''' </summary>
    Private Sub uxArbol_AfterSelect_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        Try
            If iVersion_Down = 1 Then
                Dim tvNodo As ArbolConsultas.NodoArbol = e.Node
                If Not tvNodo.Tipo Is Nothing AndAlso tvNodo.Tipo.IdTipoPropietarioArchivo > 0 Then
                    myFormArchivos_Down.Visible = True

                    If myFormArchivos_Down.uxgbxFiltros.Visible Then
                        myFormArchivos_Down.Filtrar(Nothing, Nothing)
                    End If

                    myFormArchivos_Down.PropiedadesVisuales.CargarDatosAlIniciar = True
                    myFormArchivos_Down.PropiedadesDatos.IdTipoPropietario = tvNodo.Tipo.IdTipoPropietarioArchivo
                    myFormArchivos_Down.PropiedadesDatos.IdPropietario = tvNodo.Id
                    myFormArchivos_Down.PropiedadesDatos.NombrePropietario = tvNodo.Nombre
                    myFormArchivos_Down.OptionButtonCrearArchivo = uxoptCrearArchivo
                    System.Threading.Thread.Sleep(500)
                    myFormArchivos_Down.PostInicializacion()
                Else
                    myFormArchivos_Down.Visible = False
                End If
            ElseIf iVersion_Down = 2 Then
                Dim tvNodo As ArbolConsultas_v2.NodoArbol = e.Node
                If Not tvNodo.Tipo Is Nothing AndAlso tvNodo.Tipo.IdTipoPropietarioArchivo > 0 Then
                    myFormArchivos_Down.Visible = True

                    If myFormArchivos_Down.uxgbxFiltros.Visible Then
                        myFormArchivos_Down.Filtrar(Nothing, Nothing)
                    End If

                    myFormArchivos_Down.PropiedadesVisuales.CargarDatosAlIniciar = True
                    myFormArchivos_Down.PropiedadesDatos.IdTipoPropietario = tvNodo.Tipo.IdTipoPropietarioArchivo
                    myFormArchivos_Down.PropiedadesDatos.IdPropietario = tvNodo.Id
                    myFormArchivos_Down.PropiedadesDatos.NombrePropietario = tvNodo.Nombre
                    myFormArchivos_Down.OptionButtonCrearArchivo = uxoptCrearArchivo
                    System.Threading.Thread.Sleep(500)
                    myFormArchivos_Down.PostInicializacion()
                Else
                    myFormArchivos_Down.Visible = False
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxArbol_AfterSelect_Down]")
        End Try
    End Sub

#Region "myClassFormArchivos"

    ''' <summary>
    ''' Files form used inside each pane. It adds only a FinBusqueda event raised when a search
    ''' thread finishes.
    ''' </summary>
    Private Class myClassFormArchivos
        Inherits Archivos2Form

        ''' <summary>
        ''' The base handling runs first, then FinBusqueda is raised, so subscribers see the state
        ''' after the base completion logic.
        ''' </summary>
        Public Overrides Sub ThreadConsulta_FinBusqueda(ByVal sender As System.Object, ByVal e As System.EventArgs)
            MyBase.ThreadConsulta_FinBusqueda(sender, e)
            RaiseEvent FinBusqueda(sender, e)
        End Sub

        Public Event FinBusqueda(ByVal sender As Object, ByVal e As EventArgs)
    End Class

#End Region

End Class
