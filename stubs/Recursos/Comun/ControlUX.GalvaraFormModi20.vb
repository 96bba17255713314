Imports System.Data.SqlClient
Imports Recursos.Comun.Datos

Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Base of the edit screens: loads the record Id through ProcSelect into the controls whose
        ''' NombreCampo names a column, and saves the controls' NombreParametro values through ProcInsert
        ''' or ProcUpdate.</summary>
        Public Class GalvaraFormModi20
            Inherits GalvaraFormModi

            Public Event LoadTerminado As EventHandler

            Public myPictureBoxOpciones As New PictureBox
            Public myDataTable As DataTable
            Private WithEvents myBotonGuardar As Button
            ''' <summary>The values of the controls as loaded, to tell whether the user changed any.</summary>
            Private myValoresCargados As New Dictionary(Of Control, Object)
            ''' <summary>The result of the last ValidarDatos.</summary>
            Public bResultadoValidacion As Boolean

            Public Property InformacionInformes As New InformacionModulo
            Public Property UsarNuevaBarra As Boolean
            Public Property TipoApertura As TipoAperturaFormularioModificacion
            Public Property TipoAccesoDatos As TipoAccesoDatosFormulario
            ''' <summary>Whether the screen saves the records it links to its own (the designers turn it off).</summary>
            Public Property AutoGuardar As Boolean = True
            Public Property AutoCubrir As Boolean
            Public Property PreguntarAlGuardar As Boolean
            Public Property PreguntaGuardar As String
            Public Property ModoDuplicar As Boolean
            Public Property IdPropietario As Integer
            Public Property IdTipoPropietario As Integer
            Public Property CerrarFormularioAlGuardar As Boolean = True
            Public Property ActivarSeguimientoDeCambios As Boolean
            Public Property ErrorProvider As ErrorProvider
            Public Property ErrorProviderSugerencias As ErrorProvider
            Public Property CIF_Propietario As String
            Public Property BorrarDatosDespuesDeGuardar As Boolean
            Public Property SeguimientoCambiosGrids As Boolean
            Public Property OcultarOpciones As Boolean
            Public Property MostrarImportarDatos As Boolean
            Public Property ComprobarBloqueoRegistros As Boolean
            Public Property LabelComboIdSociedadBloqueo As LabelCombo
            Public Property LabelDateFechaBloqueo As LabelBase

            Public Property iTipoAperturaFormularioModificacion As TipoAperturaFormularioModificacion
                Get
                    Return TipoApertura
                End Get
                Set(ByVal value As TipoAperturaFormularioModificacion)
                    TipoApertura = value
                End Set
            End Property

            ''' <summary>True when the user has changed a control since the record was loaded.</summary>
            Public ReadOnly Property bModificacionDetectada As Boolean
                Get
                    Return myValoresCargados.Any(Function(v) Not Equals(EstadoDe(v.Key), v.Value))
                End Get
            End Property

            Public Property BotonGuardar As Button
                Get
                    Return myBotonGuardar
                End Get
                Set(ByVal value As Button)
                    myBotonGuardar = value
                End Set
            End Property

            Public ReadOnly Property DataTable As DataTable
                Get
                    Return myDataTable
                End Get
            End Property

#Region " Puntos de extensión de las pantallas "
            Public Overridable Sub PreInicializacion()
            End Sub

            Public Overridable Sub CargarControles()
            End Sub

            Public Overridable Function CargarDatos() As DataTable
                Return Nothing
            End Function

            Public Overridable Sub PostInicializacion()
            End Sub

            Public Overridable Function ValidarDatos() As Boolean
                Return True
            End Function

            Public Overridable Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
            End Sub

            Public Overridable Sub GuardarOtrosDatos()
            End Sub

            Public Overridable Sub CogeParametrosBusqueda(ByRef parametros As GestorParametros)
            End Sub
#End Region

            ''' <summary>The framework's controls of the screen, at any depth.</summary>
            Protected Iterator Function ControlesEnlazados(ByVal contenedor As Control) As IEnumerable(Of LabelBase)
                For Each c As Control In contenedor.Controls
                    If TypeOf c Is LabelBase Then
                        Yield CType(c, LabelBase)
                    Else
                        For Each hijo As LabelBase In ControlesEnlazados(c)
                            Yield hijo
                        Next
                    End If
                Next
            End Function

            Protected Overrides Sub OnLoad(ByVal e As EventArgs)
                MyBase.OnLoad(e)
                If DesignMode Then Return
                Try
                    If UsarNuevaBarra Then CreaBarra()
                    PreInicializacion()
                    For Each control As LabelBase In ControlesEnlazados(Me)
                        If TypeOf control Is LabelCombo Then CType(control, LabelCombo).Cargar()
                    Next
                    CargaRegistro()
                    CargarControles()
                    If ModoVer Then
                        For Each control As LabelBase In ControlesEnlazados(Me)
                            control.Enabled = False
                        Next
                        If BotonGuardar IsNot Nothing Then BotonGuardar.Enabled = False
                    End If
                    PostInicializacion()
                    GuardaValoresCargados()
                    RaiseEvent LoadTerminado(Me, EventArgs.Empty)
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>Reads the record Id (the screen's own CargarDatos, else ProcSelect) into the controls.</summary>
            Private Sub CargaRegistro()
                myDataTable = CargarDatos()
                If (myDataTable Is Nothing OrElse myDataTable.Columns.Count = 0) AndAlso Id <> 0 AndAlso Not String.IsNullOrEmpty(ProcSelect) Then
                    myDataTable = Datos.Select(ProcSelect, NombreId, Id)
                End If
                ' A new record has no row: the screens read an empty table.
                If myDataTable Is Nothing Then myDataTable = New DataTable
                If myDataTable.Rows.Count = 0 Then Return
                Dim fila As DataRow = myDataTable.Rows(0)
                For Each control As LabelBase In ControlesEnlazados(Me)
                    If control.AutoCubrir AndAlso Not String.IsNullOrEmpty(control.NombreCampo) AndAlso myDataTable.Columns.Contains(control.NombreCampo) Then
                        Dim buscar As LabelBuscar = TryCast(control, LabelBuscar)
                        If buscar IsNot Nothing AndAlso Not String.IsNullOrEmpty(buscar.NombreCampoMostrar) AndAlso myDataTable.Columns.Contains(buscar.NombreCampoMostrar) Then
                            PonerValor(fila(control.NombreCampo), fila(buscar.NombreCampoMostrar), control)
                        Else
                            PonerValor(fila(control.NombreCampo), control)
                        End If
                    End If
                Next
            End Sub

            ''' <summary>The save bar: Salir, and Guardar when the screen saves: through its procedures, its
            ''' own button or its own GuardarOtrosDatos.</summary>
            Private Sub CreaBarra()
                Dim barra As New ToolStrip With {.Name = "uxToolStripBarra", .Dock = DockStyle.Top}
                Dim guardaSola As Boolean = Me.GetType().GetMethod("GuardarOtrosDatos").DeclaringType IsNot GetType(GalvaraFormModi20)
                If BotonGuardar IsNot Nothing OrElse Not String.IsNullOrEmpty(ProcInsert & ProcUpdate) OrElse guardaSola Then barra.Items.Add(New ToolStripButton("Guardar", Nothing, Sub() GuardarDatosInterno()) With {.Name = "uxToolStripButtonGuardar"})
                barra.Items.Add(New ToolStripButton("Salir", Nothing, Sub() Close()) With {.Name = "uxToolStripButtonSalir"})
                Controls.Add(barra)
            End Sub

            Private Sub myBotonGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles myBotonGuardar.Click
                GuardarDatosInterno()
            End Sub

            ''' <summary>Validates, saves through ProcInsert or ProcUpdate, and raises FinGuardado.</summary>
            Public Overridable Sub GuardarDatosInterno()
                Try
                    MultiDataGridView.TerminaEdiciones(Me)
                    bResultadoValidacion = ValidarDatos()
                    If Not bResultadoValidacion Then Return
                    If ComprobarBloqueoRegistros AndAlso LabelComboIdSociedadBloqueo IsNot Nothing AndAlso LabelDateFechaBloqueo IsNot Nothing AndAlso
                       RegistroBloqueado(CObj(LabelComboIdSociedadBloqueo).Valor, CObj(LabelDateFechaBloqueo).Valor) Then Return
                    If PreguntarAlGuardar AndAlso Not GLOBAL_SinMensajes AndAlso
                       MessageBox.Show(If(PreguntaGuardar, "¿Desea guardar los cambios?"), Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
                    Dim enlaces As New GestorEnlaces
                    Dim leidos As New Dictionary(Of LabelBase, Object)
                    For Each control As LabelBase In ControlesEnlazados(Me)
                        If control.AutoGuardar AndAlso Not String.IsNullOrEmpty(control.NombreParametro) Then
                            leidos(control) = ValorDe(control)
                            enlaces.Add(control.NombreCampo, control.NombreParametro).Valor = leidos(control)
                        End If
                    Next
                    GuardarDatos(enlaces)
                    ' A control that GuardarDatos changed is saved with its new value, unless the link was set there.
                    For Each leido In leidos
                        Dim enlace = enlaces.Find(Function(e) String.Equals(e.Parametro, leido.Key.NombreParametro, StringComparison.OrdinalIgnoreCase))
                        If enlace IsNot Nothing AndAlso Object.Equals(enlace.Valor, leido.Value) Then enlace.Valor = ValorDe(leido.Key)
                    Next
                    Dim parametros As GestorParametros = enlaces.CogeParametros(Nothing)
                    If Id = 0 OrElse ModoDuplicar Then
                        If Not String.IsNullOrEmpty(ProcInsert) Then
                            Dim salida As SqlParameter = If(String.IsNullOrEmpty(NombreId), Nothing, parametros.Add(NombreId, 0, ParameterDirection.Output))
                            Datos.Execute(ProcInsert, parametros)
                            If salida IsNot Nothing AndAlso Not IsDBNull(salida.Value) Then Id = CInt(salida.Value)
                        End If
                    ElseIf Not String.IsNullOrEmpty(ProcUpdate) Then
                        If Not String.IsNullOrEmpty(NombreId) Then parametros.Add(NombreId, Id)
                        Datos.Execute(ProcUpdate, parametros)
                    End If
                    GuardarOtrosDatos()
                    FinalizarGuardado()
                    If CerrarFormularioAlGuardar Then
                        Close()
                    ElseIf BorrarDatosDespuesDeGuardar Then
                        BorrarDatos()
                    Else
                        GuardaValoresCargados()
                    End If
                Catch ex As Exception
                    ControlErrores.Log(ex, Me)
                End Try
            End Sub

            ''' <summary>A record is saved: the screens waiting on this one are told.</summary>
            Public Sub FinalizarGuardado()
                OnFinGuardado()
            End Sub

            ''' <summary>Empties the controls for a new record.</summary>
            Public Overridable Sub BorrarDatos()
                Id = 0
                For Each control As LabelBase In ControlesEnlazados(Me)
                    PonerValor(Nothing, control)
                Next
                GuardaValoresCargados()
            End Sub

            ''' <summary>Takes the values of the screen's controls as the unchanged ones.</summary>
            Public Sub InicializarEstadoControles()
                GuardaValoresCargados()
            End Sub

            ''' <summary>Adds the values of the input controls of a container to the unchanged ones.</summary>
            Public Sub GuardarEstadoControlesRecursivo(ByVal contenedor As Control)
                For Each c As Control In ControlesDeEntrada(contenedor)
                    myValoresCargados(c) = EstadoDe(c)
                Next
            End Sub

            ''' <summary>Forgets the input controls of a container (before they are removed).</summary>
            Public Sub QuitarEstadoControlesRecursivo(ByVal contenedor As Control)
                For Each c As Control In ControlesDeEntrada(contenedor)
                    myValoresCargados.Remove(c)
                Next
            End Sub

            Private Iterator Function ControlesDeEntrada(ByVal contenedor As Control) As IEnumerable(Of Control)
                For Each c As Control In contenedor.Controls
                    If TypeOf c Is LabelBase OrElse TypeOf c Is TextBoxBase OrElse TypeOf c Is CheckBox OrElse TypeOf c Is ListControl OrElse TypeOf c Is DateTimePicker Then
                        Yield c
                    Else
                        For Each hijo As Control In ControlesDeEntrada(c)
                            Yield hijo
                        Next
                    End If
                Next
            End Function

            Private Shared Function EstadoDe(ByVal c As Control) As Object
                If TypeOf c Is LabelBase Then Return ValorDe(CType(c, LabelBase))
                If TypeOf c Is CheckBox Then Return CType(c, CheckBox).Checked
                Return c.Text
            End Function

            Private Sub GuardaValoresCargados()
                myValoresCargados = ControlesEnlazados(Me).ToDictionary(Function(c) CType(c, Control), Function(c) ValorDe(c))
            End Sub


            ''' <summary>The value of a control to send: empty text or no choice is NULL.</summary>
            Private Shared Function ValorDe(ByVal control As LabelBase) As Object
                Dim valor As Object = CObj(control).Valor
                If valor Is Nothing OrElse (TypeOf valor Is String AndAlso CStr(valor) = String.Empty) Then Return DBNull.Value
                Return valor
            End Function
        End Class
    End Module
End Namespace
