' Lets the user pick records of one owner type and assign them to an existing calendar.
' PostInicializacion reads the calendar's IdTipoPropietario and uses it to load the
' already-assigned list and to configure the uxfndPropietario finder from that owner type's row.
' The search button then fills the available list, filtered by type, name and the finder's value.
' The finder button opens a search form created at run time from sFormulario. GuardarOtrosDatos
' stamps the calendar and identity onto the panel's save parameters and stores the assignments.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class CalendariosAsignaModiForm

#Region " Atributos "

    ''' <summary>
    ''' Holds the Formulario column of the owner-type row. The assembly name is the part before its
    ''' last dot, and the whole string is the type name. When it is empty, the finder button does
    ''' nothing.
    ''' </summary>
    Private sFormulario As String
    ''' <summary>
    ''' Set from the calendar row in PostInicializacion and reused by uxbtnBuscar_Click. If the
    ''' calendar row is missing it keeps its previous value, initially 0, and every later query runs
    ''' with that.
    ''' </summary>
    Private iIdTipoPropietario As Integer

#End Region

#Region "Propiedades"

    Private _IdCalendario As Int32
    Public Property IdCalendario() As Int32
        Get
            Return _IdCalendario
        End Get
        Set(ByVal value As Int32)
            _IdCalendario = value
        End Set
    End Property


#End Region

#Region " Métodos de GalvaraFormModi "

    Public Overrides Function CargarDatos() As DataTable
        ' es necesario devolver algo
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        ' no hay que hacer nada aquí
    End Sub

    Public Overrides Sub PostInicializacion()
        Dim dr As DataRow
        Dim dt As New DataTable

        ' Everything happens only for IdCalendario > 0. The calendar row must be read first
        ' because both the assigned-list parameters and the owner-type query need
        ' iIdTipoPropietario.
        Try
            'Si tenemos al registro
            If IdCalendario > 0 Then
                'cargamos los datos del calendario
                dr = SelectRegistro("up_Calendarios_Select", "@IdCalendario", IdCalendario)
                If Not dr Is Nothing Then
                    iIdTipoPropietario = dr("IdTipoPropietario")
                End If
                'cargamos los datos del panel de asignación
                uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Item(0).Value = IdCalendario
                ' Parameters are set by position: index 0 is the calendar and index 1 is the owner
                ' type.
                uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Item(1).Value = iIdTipoPropietario
                uxPanelAsignacionPropietarios.CargaDatosAsignados()

                'obtenemos y seteamos datos del buscador
                dt = [Select]("up_CalendariosTiposPropietarios_Select", "@IdTipoPropietario", iIdTipoPropietario)
                If dt.Rows.Count > 0 Then
                    With dt.Rows(0)
                        ' IsNullOrNothing turns database nulls into "" so the CType to String
                        ' succeeds.
                        uxfndPropietario.NombreParametroFiltrado = CType(IsNullOrNothing(.Item("ParametroBuscar"), ""), String)
                        uxfndPropietario.MiembroValor = CType(IsNullOrNothing(.Item("RegistroId"), ""), String)
                        uxfndPropietario.MiembroMostrar = CType(IsNullOrNothing(.Item("RegistroMostrar"), ""), String)
                        uxfndPropietario.ProcSelect = CType(IsNullOrNothing(.Item("ProcedimientoSelect"), ""), String)
                        uxfndPropietario.Texto = .Item("Nombre")
                        sFormulario = CType(IsNullOrNothing(.Item("Formulario"), ""), String)
                        uxtxtNombre.Texto = "Nombre "
                        Me.Text = "Asignar " & LCase(CStr(.Item("Nombre"))) & " al calendario."
                    End With
                Else
                    ' With no owner-type row the finder gets no select procedure, and sFormulario
                    ' stays empty.
                    uxfndPropietario.ProcSelect = String.Empty
                End If

                'dejo ya la posibilidad de guardar
                PreguntarAlGuardar = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxbtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBuscar.Click
        Try
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Item(0).Value = iIdTipoPropietario
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Item(1).Value = uxtxtNombre.Valor
            ' The finder value is passed through only when it is non-null and non-zero, otherwise
            ' 0. A value that cannot convert to Integer throws, and the exception is logged.
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Item(2).Value = IIf(CType(IsNullOrNothing(uxfndPropietario.Valor, 0), Integer) = 0, 0, uxfndPropietario.Valor)
            uxPanelAsignacionPropietarios.CargaDatosDisponibles()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        If CStr(IsNullOrNothing(sFormulario, "")) <> "" Then
            Try
                Dim PosicionPunto As Integer
                Dim Objeto As String
                Dim Assembly As String
                ' Example: sFormulario "A.B.Form" gives PosicionPunto 4, Assembly "A.B" and Objeto
                ' "Form". With no dot, PosicionPunto is 0, Mid gets a length of -1 and throws, and
                ' the exception is logged.
                PosicionPunto = InStrRev(sFormulario, ".")
                Assembly = Mid(sFormulario, 1, PosicionPunto - 1)
                Objeto = Mid(sFormulario, PosicionPunto + 1, sFormulario.Length - PosicionPunto)

                ' Activator.CreateInstance(assemblyName, typeName) returns an ObjectHandle, and
                ' Unwrap yields the form instance.
                Dim o As Runtime.Remoting.ObjectHandle = Activator.CreateInstance(Assembly, sFormulario)
                Dim element As Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(o.Unwrap, Comun.ControlUX.GalvaraFormBusqueda20)
                Dim element_ As Comun.ControlUX.GalvaraFormBusqueda = TryCast(o.Unwrap, Comun.ControlUX.GalvaraFormBusqueda)
                ' The GalvaraFormBusqueda20 type is tried first, and otherwise the
                ' GalvaraFormBusqueda type is used.
                If Not element Is Nothing Then
                    ' Selection mode is set before the modal ShowDialog. After the dialog closes,
                    ' the chosen name and id are copied into the finder.
                    element.ModoSeleccion = True
                    element.ShowDialog()
                    uxfndPropietario.TextoTextBox = element.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = element.IdRegistroSeleccionado
                Else
                    ' Reached when the first cast fails. If the second cast also fails, element_
                    ' is Nothing, and the resulting exception is logged.
                    element_.ModoSeleccion = True
                    element_.ShowDialog()
                    uxfndPropietario.TextoTextBox = element_.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = element_.IdRegistroSeleccionado
                End If
            Catch ex As Exception
                ControlErrores.Log(ex, Me)
            End Try
        End If
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' siempre pasan bien
            Return True
        Catch ex As Exception
            ' se produce excepción y no pasan bien
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Nothing is written through enlaces. The assignments are stored in GuardarOtrosDatos.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Both save parameters must be set before GuardaDatosAsignados so that each stored
            ' assignment carries this calendar and the current identity.
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros.Item("@IdCalendario").ValorPorDefecto = CStr(IdCalendario)
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros.Item("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxPanelAsignacionPropietarios.GuardaDatosAsignados()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
