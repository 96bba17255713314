Imports Recursos.Comun.Datos

Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Base of the list screens: Buscar runs ProcSelect with the checked filters and fills
        ''' GridPrincipal; Nuevo / Ver / Modificar open CogeFormularioAccion on the selected record and
        ''' search again when it is saved; Eliminar runs ProcDelete. In ModoSeleccion it picks a record
        ''' for another screen's finder.</summary>
        Public Class GalvaraFormBusqueda20
            Inherits GalvaraFormBusqueda

            Public myModiForm As GalvaraFormModi20
            Private WithEvents myBotonBuscar As Button

            Public Property ToolStripProgressBar As ToolStripProgressBar
            Public Property ToolStripStatusLabelFiltro As ToolStripStatusLabel
            Public Property ToolStripStatusLabelRegistros As ToolStripStatusLabel
            Public Property Alto As Integer
            Public Property Ancho As Integer
            Public Property AltoGrid As Integer
            Public Property Posicion As Point
            Public Property DarFormatoAlGrid As Boolean = True
            Public Property ComprobarSeguridad As ComprobarSeguridadFormulario
            Public Property TipoAccesoDatos As TipoAccesoDatosFormulario
            Public Property AbrirFormulariosModificacionConDobleClick As Boolean = True
            Public Property EliminarRegistrosConTeclaDelete As Boolean = True

            Public Property BotonBuscar As Button
                Get
                    Return myBotonBuscar
                End Get
                Set(ByVal value As Button)
                    myBotonBuscar = value
                End Set
            End Property

#Region " Puntos de extensión de las pantallas "
            ''' <summary>Gives each tool bar button whose Tag is an EventHandler its click.</summary>
            Public Overridable Sub EstablecerManejadoresAcciones()
            End Sub

            Public Overridable Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
                Return Nothing
            End Function

            ''' <summary>The edit screen of an action, as the screen's CogeFormularioAccion gives it.</summary>
            Protected Overridable Function FormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
                Return CogeFormularioAccion(tipoAccion)
            End Function

            Public Overridable Sub PreInicializacion()
            End Sub

            Public Overridable Sub PostInicializacion()
            End Sub

            Public Overridable Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
            End Sub

            Public Overridable Function CargarDatos(ByVal id As Object) As Object
                Return Nothing
            End Function

            Public Overridable Sub DespuesCargarDatos()
            End Sub

            Public Overridable Function ComprobacionEliminar() As Boolean
                Return True
            End Function

            Public Overridable Sub EliminarPersonalizado(ByVal id As Integer)
            End Sub
#End Region

            Protected Overrides Sub OnLoad(ByVal e As EventArgs)
                MyBase.OnLoad(e)
                If DesignMode Then Return
                Try
                    PreInicializacion()
                    For Each filtro As FiltroBase In Filtros(Me)
                        If TypeOf filtro Is FiltroCombo Then CType(filtro, FiltroCombo).Cargar()
                    Next
                    EstablecerManejadoresAcciones()
                    For Each barra As ToolStrip In Barras(Me)
                        For Each boton As ToolStripItem In barra.Items
                            If TypeOf boton.Tag Is EventHandler Then AddHandler boton.Click, Sub(s, a) CType(CType(s, ToolStripItem).Tag, EventHandler).Invoke(s, a)
                        Next
                    Next
                    PostInicializacion()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            Private Iterator Function Filtros(ByVal contenedor As Control) As IEnumerable(Of FiltroBase)
                For Each c As Control In contenedor.Controls
                    If TypeOf c Is FiltroBase Then
                        Yield CType(c, FiltroBase)
                    Else
                        For Each hijo As FiltroBase In Filtros(c)
                            Yield hijo
                        Next
                    End If
                Next
            End Function

            Private Iterator Function Barras(ByVal contenedor As Control) As IEnumerable(Of ToolStrip)
                For Each c As Control In contenedor.Controls
                    If TypeOf c Is ToolStrip Then Yield CType(c, ToolStrip)
                    For Each hijo As ToolStrip In Barras(c)
                        Yield hijo
                    Next
                Next
            End Function

            ''' <summary>Searches with the checked filters and shows the rows.</summary>
            Public Overridable Sub Busqueda()
                Try
                    Dim parametros As New GestorParametros
                    Dim cadenaFiltrado As String = String.Empty
                    For Each filtro As FiltroBase In Filtros(Me)
                        If filtro.Checked AndAlso Not String.IsNullOrEmpty(filtro.NombreParametro) Then
                            parametros.Add(filtro.NombreParametro, CObj(filtro).Valor)
                            cadenaFiltrado &= If(cadenaFiltrado = String.Empty, "", ", ") & filtro.CheckBox.Text & ": " & Convert.ToString(CObj(filtro).Valor)
                        End If
                    Next
                    CogeInformacionFiltros(parametros, cadenaFiltrado)
                    Dim cargados As Object = CargarDatos(Nothing)
                    myDataTable = If(TryCast(cargados, DataTable), If(String.IsNullOrEmpty(ProcSelect), New DataTable, Datos.Select(ProcSelect, parametros)))
                    If GridPrincipal IsNot Nothing Then CargaGrid(myDataTable, GridPrincipal)
                    If ToolStripStatusLabelFiltro IsNot Nothing Then ToolStripStatusLabelFiltro.Text = If(cadenaFiltrado = String.Empty, "Sin filtro", cadenaFiltrado)
                    ActualizaContador()
                    DespuesCargarDatos()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>Searches again and puts the cursor on the record id.</summary>
            Public Overridable Sub Busqueda(ByVal id As Integer)
                Busqueda()
                If GridPrincipal Is Nothing OrElse String.IsNullOrEmpty(NombreIdRegistro) Then Return
                For Each fila As DataGridViewRow In GridPrincipal.Rows
                    Dim registro As DataRowView = TryCast(fila.DataBoundItem, DataRowView)
                    If registro IsNot Nothing AndAlso registro.Row.Table.Columns.Contains(NombreIdRegistro) AndAlso Convert.ToString(registro(NombreIdRegistro)) = CStr(id) Then
                        GridPrincipal.CurrentCell = fila.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible)
                    End If
                Next
            End Sub

            Public Overrides Sub ActualizaGrid(ByRef id As Integer)
                Busqueda(id)
            End Sub

            Public Overrides Sub ActualizaContador()
                If ToolStripStatusLabelRegistros IsNot Nothing Then ToolStripStatusLabelRegistros.Text = String.Format("Mostrando {0} registro(s)", If(GridPrincipal Is Nothing, 0, GridPrincipal.Rows.Count))
            End Sub

            ''' <summary>The id of the grid's current record, or 0.</summary>
            Private Function IdActual() As Integer
                Dim fila As DataRow = CogeRegistroActual(GridPrincipal)
                If fila Is Nothing OrElse Not fila.Table.Columns.Contains(NombreIdRegistro) OrElse IsDBNull(fila(NombreIdRegistro)) Then Return 0
                Return CInt(fila(NombreIdRegistro))
            End Function

            Private Sub AbreFormulario(ByVal tipoAccion As TipoAccionEstandarFormulario)
                Try
                    Dim id As Integer = If(tipoAccion = TipoAccionEstandarFormulario.Nuevo, 0, IdActual())
                    If tipoAccion <> TipoAccionEstandarFormulario.Nuevo AndAlso id = 0 Then Return
                    myModiForm = FormularioAccion(tipoAccion)
                    If myModiForm Is Nothing Then Return
                    myModiForm.Id = id
                    myModiForm.TipoApertura = If(id = 0, TipoAperturaFormularioModificacion.Alta, TipoAperturaFormularioModificacion.Modificacion)
                    myModiForm.ModoVer = tipoAccion = TipoAccionEstandarFormulario.Ver
                    AddHandler myModiForm.FinGuardado, Sub(s, a) Busqueda(CType(s, GalvaraFormModi20).Id)
                    If MdiParent IsNot Nothing AndAlso Not Modal Then
                        myModiForm.MdiParent = MdiParent
                        myModiForm.Show()
                    Else
                        myModiForm.Show(Me)
                    End If
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            Public Overridable Sub Nuevo(ByVal sender As Object, ByVal e As EventArgs)
                AbreFormulario(TipoAccionEstandarFormulario.Nuevo)
            End Sub

            Public Overridable Sub Ver(ByVal sender As Object, ByVal e As EventArgs)
                AbreFormulario(TipoAccionEstandarFormulario.Ver)
            End Sub

            Public Overridable Sub Modificar(ByVal sender As Object, ByVal e As EventArgs)
                AbreFormulario(TipoAccionEstandarFormulario.Modificacion)
            End Sub

            ''' <summary>Deletes the current record once ComprobacionEliminar and the user agree.</summary>
            Public Overridable Sub Eliminar(ByVal sender As Object, ByVal e As EventArgs)
                Try
                    Dim id As Integer = IdActual()
                    If id = 0 OrElse Not ComprobacionEliminar() Then Return
                    If Not GLOBAL_SinMensajes AndAlso MessageBox.Show("¿Desea eliminar el registro seleccionado?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
                    If Not String.IsNullOrEmpty(ProcDelete) Then Datos.Execute(ProcDelete, NombreId, id)
                    EliminarPersonalizado(id)
                    Busqueda()
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            Public Overridable Sub Filtrar(ByVal sender As Object, ByVal e As EventArgs)
                If GroupBoxFiltros IsNot Nothing Then GroupBoxFiltros.Visible = Not GroupBoxFiltros.Visible
            End Sub

            Public Overridable Sub Buscar(ByVal sender As Object, ByVal e As EventArgs)
                Busqueda()
            End Sub

            Public Overridable Sub Salir(ByVal sender As Object, ByVal e As EventArgs)
                Close()
            End Sub

            Private Sub myBotonBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles myBotonBuscar.Click
                Busqueda()
            End Sub

            ''' <summary>A double click opens the record.</summary>
            Protected Overrides Sub AbreConDobleClick(ByVal sender As Object, ByVal e As EventArgs)
                If AbrirFormulariosModificacionConDobleClick Then Modificar(sender, e)
            End Sub
        End Class
    End Module
End Namespace
