Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones


''' <summary>
''' Closes one accounting year and prepares the next one for the same company: it shows the
''' regularisation and closing entries, maps accounts to the next year's chart, and posts the
''' opening entry.
''' </summary>
Public Class ContabilidadEjerciciosCierreForm
    'Identificador para la asociación de registros en la tabla Asientos
    Private iIdTipoPropietarioContabilidadAsientoApertura As Integer = 36
    'Ejercicio de destino para la apertura
    Private iIdEjercicioDestino As Integer
    'Control de los errores producidos en el propio ejercicio
    Private bErrorDestinoCerrado As Boolean = False
    'Control de los errores producidos por diferencia de dígitos entre ejercicios
    Private bErrorDestinoDigitos As Boolean = False
    'Control de la necesidad de creación de cuentas
    Private bCrearCuentaEnDestino As Boolean = False
    'Tablas necesarias
    Private myTablaPYG As DataTable
    Private myTablaCierre As DataTable
    Private myTablaTraspasos As DataTable
    Private myTablaEquivalencias As DataTable
    Private myTablaApertura As DataTable
    Dim _IdEjercicio As Integer

#Region "Propiedades"


    Public Property IdEjercicio() As Integer
        Get
            Return _IdEjercicio
        End Get
        Set(ByVal value As Integer)
            _IdEjercicio = value
        End Set
    End Property


#End Region


#Region " Métodos heredados "

    'Preinicialización
    Public Overrides Sub PreInicializacion()
        ' A value of 0 or less leaves Id as it is.
        If IdEjercicio > 0 Then Id = IdEjercicio
    End Sub

    'Cargar Datos
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    'Cargar Controles
    Public Overrides Sub CargarControles()
    End Sub

    'Inicialización
    Public Overrides Sub PostInicializacion()
        Try
            'Cargamos los datos del ejercicio de destino, en caso de no existir se deberá crear
            CargarEjercicioDestino()

            'Inhibimos los botones y cargamos los datos
            uxbtnGuardar.Enabled = False

            ' The destination id stays 0 unless the next year was found, so the entries load only
            ' when that year exists. Otherwise the user must create it first.
            If iIdEjercicioDestino <> 0 Then
                CargarDatosAsientos()
            Else
                'Damos opción a la creación del ejercicio de destino
                uxbtnCrear.Visible = True
                uxtxtAvisoEjercicioApertura.Text = "Ejercicio no existente. Introduzca el nombre del ejercicio y pulse [Crear] para crear el ejercicio siguiente con los datos mostrados."
                uxtxtNombreApertura.Enabled = True

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Validar datos
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim Resultado As Boolean = True

            'Controlamos el ejercicio de destino
            If iIdEjercicioDestino = 0 Then
                ' Saving is refused until an opening year exists.
                uxErrorProvider.SetError(uxtxtNombreApertura, "Error, debe de crear un ejercicio de apertura.")
                Resultado = False
            Else
                uxErrorProvider.SetError(uxtxtNombreApertura, String.Empty)
            End If

            If Resultado Then
                ' Cancelling the confirmation returns False, so nothing is saved.
                Resultado = (MsgBox("Si está seguro de realizar el cierre contable con los datos mostrados pulse [Aceptar]." & vbNewLine & "En otro caso pulse [Cancelar]", MsgBoxStyle.OkCancel, "Cierre contable del ejercicio") = MsgBoxResult.Ok)
            End If

            Return Resultado
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    'Guardar Datos
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
    End Sub

    'Guardar otros datos
    Public Overrides Sub GuardarOtrosDatos()
        Dim myGestor As New GestorParametros

        Try
            'Llamamos al proceso de cierre de contabilidad
            myGestor.Add("@IdEjercicioCierre", IdEjercicio)
            myGestor.Add("@IdEjercicioApertura", iIdEjercicioDestino)
            myGestor.Add("@TipoEjecucion", 1)
            myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            ' The result of the saving run is not read.
            SelectDataSet("up_cb_Ejercicios_CierreContable", myGestor)

            'Guardamos la apertura
            If Not bErrorDestinoCerrado AndAlso bErrorDestinoDigitos Then
                GuardarApertura()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region


#Region " Métodos propios "
    'Busca el ejercicio destino y en caso de existir carga los datos. En caso contrario muestra la opción
    'de crearlo al mismo nivel.
    Private Sub CargarEjercicioDestino()
        Dim myGestor As New GestorParametros
        Dim myRow As DataRow

        Try
            'Averiguamos si existe el ejercicio siguiente
            myGestor.Add("@IdSociedad", uxcmbSociedadCierre.Valor)
            ' The destination is the same company's year plus one, so closing 2023 looks up 2024.
            ' A non-numeric year throws here, and the error is logged with the destination left at
            ' 0.
            myGestor.Add("@Año", CInt(uxtxtAñoCierre.Valor) + 1)
            myRow = SelectRegistro("up_cb_Ejercicios_Select", myGestor)

            If Not myRow Is Nothing Then
                'Cargamos os datos
                iIdEjercicioDestino = CInt(myRow("IdEjercicio"))
                PonerValor(myRow("Nombre"), uxtxtNombreApertura)
                PonerValor(myRow("NumeroDigitosPlanContable"), uxtxtNumeroDigitosApertura)
                PonerValor(myRow("FechaInicio"), uxpckFechaInicioApertura)
                PonerValor(myRow("FechaFin"), uxpckFechaFinApertura)
                PonerValor(myRow("Año"), uxtxtAñoApertura)

                ' A value of 1 in Cerrado blocks the opening entry. CargarDatosAsientos then
                ' removes the opening tabs.
                If CInt(myRow("Cerrado")) = 1 Then
                    uxtxtAvisoEjercicioApertura.Text = "Ejercicio cerrado. No se creará el asiento de apertura."
                    bErrorDestinoCerrado = True
                End If
                ' Different digit counts switch the screen to mapping accounts one by one instead
                ' of copying the chart.
                If CInt(myRow("NumeroDigitosPlanContable")) <> CInt(uxtxtNumeroDigitosCierre.Valor) Then
                    uxtxtAviso.Text = "El número de dígitos del plan contable es distinto. No se copiaran las cuentas."
                    bErrorDestinoDigitos = True
                End If

                'El ejercicio existe, comprobamos si ya se ha hecho la equivalencia
                myGestor = New GestorParametros
                ' Opening entries are linked to their year by owner type 36 and owner id. The same
                ' pair is used to find, delete and insert them, so these values must stay in step.
                myGestor.Add("@IdTipoPropietario", iIdTipoPropietarioContabilidadAsientoApertura)
                myGestor.Add("@IdPropietario", iIdEjercicioDestino)
                myRow = SelectRegistro("up_cb_Asientos_Select", myGestor)
                If Not myRow Is Nothing Then
                    uxtxtAvisoEjercicioApertura.Text = "Atención: Ya existe un asiento de apertura en el ejercicio, se modificará con los nuevos datos."
                End If
            Else
                'Ponemos los valores de la apertura
                PonerValor(CInt(uxtxtAñoCierre.Valor) + 1, uxtxtAñoApertura)
                ' The next year's dates are the closing year's dates plus one year. For example,
                ' 01/01/2023 to 31/12/2023 becomes 01/01/2024 to 31/12/2024. A 29 February start
                ' moves to 28 February.
                PonerValor(uxpckFechaInicioCierre.Valor.AddYears(1), uxpckFechaInicioApertura)
                PonerValor(uxpckFechaFinCierre.Valor.AddYears(1), uxpckFechaFinApertura)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Busca los datos de asientos para el cierre de contabilidad del ejercicio
    Private Sub CargarDatosAsientos()
        Dim myGestor As New GestorParametros
        Dim myDataSet As DataSet

        Try
            'Llamamos al proceso de carga de asientos del ejercicio
            myGestor.Add("@IdEjercicioCierre", IdEjercicio)
            myGestor.Add("@IdEjercicioApertura", iIdEjercicioDestino)
            ' Mode 0 is used to load the grids. Saving calls the same procedure with mode 1.
            myGestor.Add("@TipoEjecucion", 0)
            myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            myDataSet = SelectDataSet("up_cb_Ejercicios_CierreContable", myGestor)

            'Llenamos los datos
            If Not myDataSet Is Nothing AndAlso myDataSet.Tables.Count > 2 Then
                myTablaPYG = myDataSet.Tables(0)
                myTablaCierre = myDataSet.Tables(1)
                CargaGrid(myTablaPYG, uxgrdPYG, True, MetodoFormato.Automatico)
                CargaGrid(myTablaCierre, uxgrdCierre, True, MetodoFormato.Automatico)

                ' If the destination year is closed, only the regularisation and closing tabs
                ' remain, and saving runs just the closing.
                If bErrorDestinoCerrado Then
                    'Con los casos de error en el ejercicio destino (cerrado ó no existente) sólo mostramos el con la regularización y el cierre del ejercicio
                    uxTabControl.TabPages.Remove(uxtabEquivalencia)
                    uxTabControl.TabPages.Remove(uxtabTraspasoCuentas)
                    uxTabControl.TabPages.Remove(uxtabApertura)
                    uxbtnGuardar.Enabled = True
                ElseIf Not bErrorDestinoDigitos Then
                    'Con los casos que tenemos el mismo número de dígitos en ambos casos permitimos la apertura directamente y los traspasos
                    myTablaTraspasos = myDataSet.Tables(2)
                    myTablaEquivalencias = myDataSet.Tables(3)
                    myTablaApertura = myDataSet.Tables(4)
                    CargaGrid(myTablaTraspasos, uxgrdCuentasCopiar, True, MetodoFormato.Automatico)
                    CargaGrid(myTablaEquivalencias, uxgrdEquivalencias, True, MetodoFormato.Automatico)
                    CargaGrid(myTablaApertura, uxgrdApertura, True, MetodoFormato.Automatico)
                    ' With equal digit counts the accounts are copied as they are, so the
                    ' equivalence tab is not needed.
                    uxTabControl.TabPages.Remove(uxtabEquivalencia)
                    uxbtnGuardar.Enabled = True
                Else
                    'Con los casos de diferencia en el número de dígitos no copiamos el plan contable y hacemos equivalencias
                    myTablaEquivalencias = myDataSet.Tables(2)
                    myTablaApertura = myDataSet.Tables(3)
                    CargaGrid(myDataSet.Tables(2), uxgrdEquivalencias, True, MetodoFormato.Automatico)
                    CargaGrid(myDataSet.Tables(3), uxgrdApertura, True, MetodoFormato.Automatico)
                    uxTabControl.TabPages.Remove(uxtabTraspasoCuentas)

                    'Comprobamos si existen todas las cuentas equivalentes y mostramos la apertura en caso afirmativo
                    If EquivalenciasValidas() Then
                        MostrarApertura()
                    Else
                        OcultarApertura()
                    End If
                End If

                'Pintamos el grid de equivalencias
                PintaGridEquivalencias()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Pinta el grid de equivalencias en función del estado
    Private Sub PintaGridEquivalencias()
        Try
            ' Layout is suspended while every row is coloured, then resumed.
            uxgrdEquivalencias.SuspendLayout()
            For Each myRow As DataGridViewRow In uxgrdEquivalencias.Rows
                ' States 0, 1 and 2 map to the legend colours of the three picture boxes on the
                ' equivalence tab.
                Select Case CInt(myRow.Cells(uxColumnEquivalenciaIdEstado.Name).Value)
                    Case 0  'No Existe
                        PintarFilaGrid(myRow, uxPictureBoxNoExiste.BackColor, TipoColor.FondoGrid)
                    Case 1  'Existe
                        PintarFilaGrid(myRow, uxPictureBoxExiste.BackColor, TipoColor.FondoGrid)
                    Case 2  'Crear
                        PintarFilaGrid(myRow, uxPictureBoxCrear.BackColor, TipoColor.FondoGrid)
                End Select
            Next
            uxgrdEquivalencias.ResumeLayout()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Comprueba que para todas las cuentas con traspaso tengamos la equivalencia 
    Private Function EquivalenciasValidas() As Boolean
        Try
            ' Any row in state 0 makes the result False. Any row in state 2 marks that accounts
            ' must be created.
            EquivalenciasValidas = True

            For Each myRow As DataRow In myTablaEquivalencias.Rows
                Select Case CInt(myRow(uxColumnEquivalenciaIdEstado.DataPropertyName))
                    Case 0  'No Existe
                        EquivalenciasValidas = False
                    Case 2  'Crear
                        bCrearCuentaEnDestino = True
                End Select
            Next

            If Not EquivalenciasValidas Then
                uxtxtAviso2.Text = "Existen cuentas sin equivalencia en el plan contable de apertura, escriba el código de cuenta equivalente para realizar el asiento de apertura."
            Else
                uxtxtAviso2.Text = String.Empty
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Function

    'Crea las cuentas equivalentes en el plan contable de apertura
    Private Sub GuardarEquivalencias()
        Dim myGestor As GestorParametros
        Dim myRow As DataRow

        Try
            'Recorremos el grid buscando las líneas que hay que crear
            For Each myRow In myTablaEquivalencias.Rows
                ' Only rows in state 2 are inserted. Each one is then switched to state 1,
                ' "Existe", so a repeated call does not insert it again.
                If CInt(myRow(uxColumnEquivalenciaIdEstado.DataPropertyName)) = 2 Then
                    'Es una fila a crear, la creamos
                    myGestor = New GestorParametros
                    myGestor.Add("@IdCuentaContable", 0, ParameterDirection.Output)
                    myGestor.Add("@IdEjercicio", iIdEjercicioDestino)
                    myGestor.Add("@CodigoCuenta", CStr(myRow(uxColumnEquivalenciaCodigoCuentaContableApertura.DataPropertyName)))
                    ' The new account takes the code typed for the opening year and the name of
                    ' the closing-year account.
                    myGestor.Add("@Nombre", CStr(myRow(uxColumnEquivalenciaNombreCuentaContableCierre.DataPropertyName)))
                    myGestor.Add("@Descripcion", String.Empty)
                    Execute("up_cb_CuentasContables_Insert", myGestor)

                    'Ponemos los valores obtenidos en la fila existente
                    myRow(uxColumnEquivalenciaIdCuentaContableApertura.DataPropertyName) = myGestor("@IdCuentaContable").Value
                    myRow(uxColumnEquivalenciaNombreCuentaContableApertura.DataPropertyName) = myGestor("@Nombre").Value
                    myRow(uxColumnEquivalenciaIdEstado.DataPropertyName) = 1
                    myRow(uxColumnEquivalenciaEstado.DataPropertyName) = "Existe"
                End If
            Next
            PintaGridEquivalencias()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Muestra los datos de asiento de apertura en la pestala correspondiente
    Private Sub MostrarApertura()
        Dim myRowEquivalencia, myRow As DataRow

        Try
            'Recorremos la tabla de apertura para copiar las cuentas equivalentes
            For Each myRow In myTablaApertura.Rows
                ' Each opening row needs an equivalence row with the same closing account id,
                ' because its fields are read without a check.
                myRowEquivalencia = CompruebaValorRegistro(myTablaEquivalencias, "IdCuentaContableCierre", CStr(myRow(uxColumnAperturaIdCuentaContable.DataPropertyName)))
                myRow(uxColumnAperturaIdCuentaContableEquivalente.DataPropertyName) = myRowEquivalencia(uxColumnEquivalenciaIdCuentaContableApertura.DataPropertyName)
                ' The shown account is "code-name", for example "43000001-Clientes".
                myRow(uxColumnAperturaCodigoNombreCuentaContable.DataPropertyName) = CStr(myRowEquivalencia(uxColumnEquivalenciaCodigoCuentaContableApertura.DataPropertyName)) & "-" & CStr(myRowEquivalencia(uxColumnEquivalenciaNombreCuentaContableApertura.DataPropertyName))
            Next

            'Ocultamos las columnas innecesarias en el grid
            uxColumnAperturaIdCuentaContable.Visible = False

            'Anyadimos la pestaña al control
            If Not uxTabControl.TabPages.Contains(uxtabApertura) Then uxTabControl.TabPages.Add(uxtabApertura)

            'Habilitamos el botón Guardar
            uxbtnGuardar.Enabled = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Oculta los datos de asiento de apertura 
    Private Sub OcultarApertura()
        Try
            'Elemiminados la pestaña del control
            If uxTabControl.TabPages.Contains(uxtabApertura) Then uxTabControl.TabPages.Remove(uxtabApertura)

            'Deshabilitamos el botón Guardar
            uxbtnGuardar.Enabled = False
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Guarda en la base de datos la apertura
    Private Sub GuardarApertura()
        Dim myRow As DataRow
        Dim myGestor As GestorParametros
        Dim IdAsiento As Integer
        Dim myRowAsiento As DataRow

        Try
            'Borramos si existe el asiento de apertura
            myGestor = New GestorParametros
            myGestor.Add("@IdTipoPropietario", iIdTipoPropietarioContabilidadAsientoApertura)
            myGestor.Add("@IdPropietario", iIdEjercicioDestino)
            myRowAsiento = SelectRegistro("up_cb_Asientos_Select", myGestor)
            ' An existing opening entry is deleted first, so saving again replaces the entry
            ' instead of adding a second one. The warning set in CargarEjercicioDestino tells the
            ' user this will happen.
            If Not myRowAsiento Is Nothing Then Execute("up_cb_Asientos_Delete", "@IdAsiento", myRowAsiento("IdAsiento"), "@IdIdentidad", GLOBAL_IdIdentidad)

            'Introducimos el asiento maestro
            myGestor = New GestorParametros
            myGestor.Add("@IdAsiento", 0, ParameterDirection.Output)
            myGestor.Add("@IdEjercicio", iIdEjercicioDestino)
            myGestor.Add("@Fecha", uxpckFechaInicioApertura.Valor)
            myGestor.Add("@Descripcion", "Asiento de apertura")
            myGestor.Add("@IdTipoPropietario", iIdTipoPropietarioContabilidadAsientoApertura)
            myGestor.Add("@IdPropietario", iIdEjercicioDestino)
            myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            Execute("up_cb_Asientos_Insert", myGestor)
            ' An output id of 0 means the header was not created, and then no lines are posted.
            IdAsiento = CInt(myGestor("@IdAsiento").Value)

            If IdAsiento = 0 Then
                MsgBox("Error en la creación del asiento de apertura, compruebe que los datos son correctos.", MsgBoxStyle.Critical, "Guardar asiento de apertura")
            Else
                'Recorremos el grid buscando las líneas que hay que crear
                For Each myRow In myTablaApertura.Rows
                    'Insertamos las líneas de asiento
                    myGestor = New GestorParametros
                    myGestor.Add("@IdAsientoLinea", 0, ParameterDirection.Output)
                    myGestor.Add("@IdAsiento", IdAsiento)
                    ' Lines are posted against the opening-year account in
                    ' IdCuentaContableEquivalente, not against the closing-year account.
                    myGestor.Add("@NumeroOrden", myRow("NumeroOrden"))
                    myGestor.Add("@IdCuentaContable", myRow("IdCuentaContableEquivalente"))
                    myGestor.Add("@Descripcion", "Asiento de apertura")
                    myGestor.Add("@Debe", myRow("Debe"))
                    myGestor.Add("@Haber", myRow("Haber"))
                    myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    Execute("up_cb_AsientosLineas_Insert", myGestor)
                Next
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region


#Region " Eventos "
    'Crea el ejercicio de destino
    Private Sub uxbtnCrear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnCrear.Click
        Dim myGestor As New GestorParametros

        Try
            ' The new year needs a name. The other values come from the fields filled in by
            ' CargarEjercicioDestino.
            If String.IsNullOrEmpty(uxtxtNombreApertura.Valor) Then
                uxErrorProvider.SetError(uxtxtNombreApertura, "Error, debe de escribir un nombre para el ejercicio.")
                Exit Sub
            End If

            'Quitamos el posible aviso
            uxErrorProvider.SetError(uxtxtNombreApertura, String.Empty)

            'Creamos el ejercicio si no existe.
            myGestor.Add("@IdEjercicio", 0, ParameterDirection.Output)
            myGestor.Add("@Nombre", uxtxtNombreApertura.Valor)
            myGestor.Add("@IdSociedad", uxcmbSociedadApertura.Valor)
            myGestor.Add("@Año", uxtxtAñoApertura.Valor)
            myGestor.Add("@Cerrado", 0)
            myGestor.Add("@NumeroDigitosPlanContable", uxtxtNumeroDigitosApertura.Valor)
            myGestor.Add("@FechaInicio", uxpckFechaInicioApertura.Valor)
            myGestor.Add("@FechaFin", uxpckFechaFinApertura.Valor)
            myGestor.Add("@GenerarAsientosAutomaticamente", myDataTable.Rows(0)("GenerarAsientosAutomaticamente"))
            myGestor.Add("@IdPlanGeneral", myDataTable.Rows(0)("IdPlanGeneral"))
            myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            Execute("up_cb_Ejercicios_Insert", myGestor)
            ' An output id of 0 means the insert failed, and the Create option stays available.
            iIdEjercicioDestino = CInt(myGestor("@IdEjercicio").Value)
            If iIdEjercicioDestino <> 0 Then
                uxbtnCrear.Visible = False
                uxtxtAvisoEjercicioApertura.Text = String.Empty
                uxtxtNombreApertura.Enabled = False
                ' Now that the destination exists, the entries and mappings are loaded exactly as
                ' if the year had been found.
                CargarDatosAsientos()
            Else
                MsgBox("Error al crear el ejercicio de destino, revise los datos.", MsgBoxStyle.Critical, "Crear ejercicio")
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Al cambiar el valor de la equivalencia se actualza en función de la existencia de cuenta en el ejercicio destino
    Private Sub uxgrdEquivalencias_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdEquivalencias.CellEndEdit
        Dim myGestor As New GestorParametros
        Dim myRow As DataRow
        Dim NumeroDigitos As Integer
        Dim strCodigoCuenta As String

        Try
            ' Only edits to the opening code column are handled.
            If e.ColumnIndex <> uxColumnEquivalenciaCodigoCuentaContableApertura.Index Then Exit Sub

            ' Clearing the code marks the row as having no equivalence.
            If IsNullOrNothingOrEmpty(uxgrdEquivalencias.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaIdEstado.Name).Value = 0
                uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaEstado.Name).Value = "No Existe"
            Else
                'Comprobamos si la cuenta existe en el ejercicio de destino
                'Comprobamos la longitud del código de la cuenta
                'Debe ser igual en número digitos de ambos ejercicios 
                NumeroDigitos = CInt(uxtxtNumeroDigitosApertura.Valor)
                strCodigoCuenta = CStr(uxgrdEquivalencias.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                ' The code length must equal the opening year's digit count. With 8 digits
                ' required, "4300001" (7 digits) is rejected and the row goes back to state 0.
                If Len(strCodigoCuenta) <> NumeroDigitos Then
                    MsgBox("ERROR. Número de dígitos escritos: " & CStr(Len(strCodigoCuenta)) & ", número de digitos necesarios: " & CStr(NumeroDigitos) & ".", MsgBoxStyle.Information, Nothing)
                    uxgrdEquivalencias.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = String.Empty
                    uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaIdEstado.Name).Value = 0
                    uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaEstado.Name).Value = "No Existe"
                Else
                    'Buscamos si el código existe en la base de datos ejercicio destino
                    myGestor.Add("@CodigoCuentaCompleto", strCodigoCuenta)
                    myGestor.Add("@IdEjercicio", iIdEjercicioDestino)
                    myRow = SelectRegistro("up_cb_CuentasContables_Select", myGestor)
                    If Not myRow Is Nothing Then
                        uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaIdCuentaContableApertura.Name).Value = myRow("IdCuentaContable")
                        uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaNombreCuentaContableApertura.Name).Value = myRow("Nombre")
                        uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaIdEstado.Name).Value = 1
                        uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaEstado.Name).Value = "Existe"
                    Else
                        'Se debe crear
                        uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaNombreCuentaContableApertura.Name).Value = uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaNombreCuentaContableCierre.Name).Value
                        uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaIdEstado.Name).Value = 2
                        uxgrdEquivalencias.Rows(e.RowIndex).Cells(uxColumnEquivalenciaEstado.Name).Value = "Se creará"
                    End If
                End If
            End If

            'Comprobamos que todas las cuentas tienen equivalencias para mostrar la apertura
            If EquivalenciasValidas() Then
                If bCrearCuentaEnDestino Then
                    ' Accounts are created only after confirmation. If the user declines, the rows
                    ' stay in state 2 and the opening is hidden.
                    If MsgBox("Atención, se van a guardar las cuentas equivalentes en el ejercicio de apertura. ¿Continuar?", MsgBoxStyle.YesNo, "Guardar eqivalencias.") = MsgBoxResult.Yes Then
                        GuardarEquivalencias()
                    Else
                        OcultarApertura()
                        PintaGridEquivalencias()
                        Exit Sub
                    End If
                End If
                ' Runs after every accepted edit and rebuilds the opening accounts from the
                ' current equivalences.
                MostrarApertura()
            Else
                OcultarApertura()
            End If
            PintaGridEquivalencias()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    'Pinta el grid de equivalencias al cargar la pestaña correspondiente
    Private Sub uxtabEquivalencia_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxtabEquivalencia.Enter
        ' Rows are recoloured each time the tab is entered, so the colours follow the current
        ' states.
        PintaGridEquivalencias()
    End Sub
#End Region

End Class
