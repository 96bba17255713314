Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Public Class ContabilidadCuentasContablesSaldosForm

    Public Property IdSociedad As Integer
    Public Property IdEjercicio As Integer
    Public Property BuscarAlIniciar As Boolean

    Public Overrides Sub PreInicializacion()
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        'RELACION ENTRE EVENTOS

        'GENERAL
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        'DATOS
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        '=========================
        ' OCULTAMOS BOTONES NO UTILIZADOS
        '=========================

        ' Ocultamos el boton "Nuevo" de la tabla "General"
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)

        ' Ocultamos el boton "Modificar" de la tabla "General"
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)

        ' Ocultamos el boton "Eliminar" de la tabla "General"
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)

    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()

        Try

            '=========================
            ' CARGAMOS VALORES INICIALES
            '=========================

            ' Si esta informado el filtro, le damos valor
            If (Me.IdSociedad > 0) Then
                uxfltSociedad.Checked = True
                PonerValor(Me.IdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If

            ' Si esta informado el filtro, le damos valor
            If (Me.IdEjercicio > 0) Then
                uxfltEjercicio.Checked = True
                PonerValor(Me.IdEjercicio, uxfltEjercicio.ComboBox)
                uxfltEjercicio.Enabled = False
            End If

            ' Si esta informada la variable buscar al iniciar, se van a cargar los datos.
            If (Me.BuscarAlIniciar = True) Then
                ' The search runs only after both filters have their values, so it uses them.
                Me.Busqueda()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub Ver(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Definimos el formulario de libro mayor con el que se va a comunicar este mantenimiento
        Dim mayor As New ContabilidadLibroMayorForm

        Try

            ' Declaramos una fila en la que buscaremos el registro actual
            Dim fila As DataRow
            fila = CogeRegistroActual(uxgrd)

            ' Comprobamos primero que la fila existe
            If fila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro mayor")
                Exit Sub
            End If

            ' Luego asignamos al libro mayor los datos de la fila actual
            mayor.IdSociedad = fila.Item("IdSociedad")
            mayor.IdEjercicio = fila.Item("IdEjercicio")
            mayor.IdCuentaContable = fila.Item("IdCuentaContable")

            ' Por último comprobamos los filtros aplicados en el "Saldo de cuentas contables" para
            ' aplicar la misma configuración en el "Libro mayor".
            If uxfltFechaHasta.Checked And uxfltFechaHasta.DateChecked Then
                mayor.FechaHasta = uxfltFechaHasta.Valor
            ElseIf uxfltMesHasta.Checked Then
                ' Month end is the first of the chosen month plus one month minus one day, so
                ' month 2 of a leap year gives 29/2. The string is day-first and is parsed with
                ' the current culture.
                mayor.FechaHasta = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, "01/" & uxfltMesHasta.Valor & "/" & fila.Item("Año") & " 00:00:00"))
            ElseIf uxfltTrimestreHasta.Checked Then
                Select Case CInt(uxfltTrimestreHasta.Valor)
                    Case 1
                        ' These day-first strings are converted to dates using the current
                        ' culture.
                        mayor.FechaHasta = "31/3/" & fila.Item("Año")
                    Case 2
                        mayor.FechaHasta = "30/6/" & fila.Item("Año")
                    Case 3
                        mayor.FechaHasta = "30/9/" & fila.Item("Año")
                    Case 4
                        mayor.FechaHasta = "31/12/" & fila.Item("Año")
                End Select
            End If

            ' Realizamos la búsqueda
            mayor.BuscarAlIniciar = True

            ' Por último visualizamos el formulario con la configuración personalizada que hemos definido según las líneas 
            ' que seleccionemos en la grid 'grd' y los filtros del formulario.
            mayor.MdiParent = GLOBAL_FormularioPrincipalInstancia
            mayor.Show()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20

        CogeFormularioAccion = New ControlUX.GalvaraFormModi20

    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

        Dim filaEjercicio As DataRow

        Try

            ' The month and quarter filters take their year from this row's Año. With no year
            ' selected, neither is applied and no end date is sent.
            filaEjercicio = CogeRegistroActual(uxfltEjercicio.ComboBox)

            ' Comprobamos si el filtro de fecha está marcada.
            If uxfltFechaHasta.Checked Then

                ' Si es así, le pasamos la fecha hasta..
                parametros.Add("@FechaAsientoHasta", uxfltFechaHasta.Valor)

            ElseIf uxfltMesHasta.Checked And Not filaEjercicio Is Nothing Then

                ' Si no, comprobamos si la comprobación de mes está marcada.
                parametros.Add("@FechaAsientoHasta", DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, CDate("01/" & CInt(uxfltMesHasta.Valor) & "/" & filaEjercicio.Item("Año")))))

            ElseIf uxfltTrimestreHasta.Checked And Not filaEjercicio Is Nothing Then

                ' Si no comprobamos si la comprobación de trimestre está marcada
                Select Case CInt(uxfltTrimestreHasta.Valor)
                    ' Date, month and quarter all write @FechaAsientoHasta, so only the first
                    ' checked one in this order is used.
                    Case 1, 2, 3
                        ' Quarters 1 to 3 end the day before the first of the next quarter's first
                        ' month: quarter 2 gives 01/7/Año minus one day, which is 30/6.
                        parametros.Add("@FechaAsientoHasta", DateAdd(DateInterval.Day, -1, "01/" & CInt(uxfltTrimestreHasta.Valor) * 3 + 1 & "/" & filaEjercicio.Item("Año")))
                    Case 4
                        ' Quarter 4 would need month 13 in the rule above, so it is fixed at day
                        ' 31 of month 12 instead.
                        parametros.Add("@FechaAsientoHasta", CDate("31/" & CInt(uxfltTrimestreHasta.Valor) * 3 & "/" & filaEjercicio.Item("Año")))
                End Select

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub


    ' Cuando cambien los valores de la sociedad, recargamos los datos del ejercicio.
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged

        Try

            ' Recargamos los ejercicios en base al valor de sociedad
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            ' The list is cleared first so only one @IdSociedad is sent on each reload.
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
            uxfltEjercicio.CargaDatosAhora()

        Catch ex As Exception

            ControlErrores.Log(ex, Me)

        End Try

    End Sub

    ' Cuando cambien los valores del ejercicio, recargamos los datos de las cuentas contables.
    Private Sub uxfltEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltEjercicio.SelectedValueChanged

        Try

            ' Borramos el valor IdCuentaContable debido a que cambia el ejercicio.
            uxfltCuentaContable.Valor = 0
            uxfltCuentaContable.TextoTextBox = ""

            ' Recargamos las cuentas contables en base al valor 'ejercicio'
            uxfltCuentaContable.ParametrosSelect.Parametros.Clear()
            uxfltCuentaContable.ParametrosSelect.Parametros.Add("@IdEjercicio", uxfltEjercicio.Valor)
            uxfltCuentaContable.CargaDatos()

        Catch ex As Exception

            ControlErrores.Log(ex, Me)

        End Try

    End Sub

    Private Sub uxfltCuentaContable_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltCuentaContable.ClickBoton

        ' Creamos mantenimiento de 'ContabilidadCuentasContablesForm' para poder informarle de la SOCIEDAD y el EJERCICIO del filtro.
        Dim formularioCuentaContable As New ContabilidadCuentasContablesForm

        Try

            ' Damos valores
            formularioCuentaContable.IdSociedad = uxfltSociedad.Valor
            formularioCuentaContable.IdEjercicio = uxfltEjercicio.Valor

            ' Definimos el formulario enlazado y la acción a tomar después de seleccionar datos.
            uxfltCuentaContable.ControlEnlazado = formularioCuentaContable

        Catch ex As Exception

            ControlErrores.Log(ex, Me)

        End Try

    End Sub

End Class
