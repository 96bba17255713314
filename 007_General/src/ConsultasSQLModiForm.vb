Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos


Public Class ConsultasSQLModiForm
    'Opcional, dependiendo del Origen de Datos elegido: Si se usa un procedimiento de Carga/Guardado específico

    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    'Opcional, dependiendo del control de datos utilizado: Si se usan controles no edita utilizanzo la propiedad
    ' Valor, ni directamente desde el SqlDataReader a traves de su id o Nombre de Campo en BD
    Public Overrides Sub CargarControles()
        Try
            Dim Dt As DataTable = Datos.Select("up_ConsultasSQL_TiposUsuarios_Select", "@IdConsultaSql", CStr(Id))
            If Dt.Rows.Count > 0 Then
                ' Joins every linked IdTipoUsuario into one comma-separated value, so rows 2 and 5
                ' become "2,5" for the multi-select list, whose values are IdTipoUsuario.
                Dim idTipoUsuario As String = Datos.CogeCadenaValores(Dt, "IdTipoUsuario", ","c)
                PonerValor(idTipoUsuario, uxlstTiposUsuario)
            Else
                ' If no user types are linked, the selection is cleared so none appears chosen.
                uxlstTiposUsuario.ListBox.SelectedIndex = -1

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    'Opcional, Cuando necesitamos hacer algo con los controles cargados desde la Base de Datos
    Public Overrides Sub PostInicializacion()

    End Sub

    'Opcional, dependiendo de si necesitamos validar algún dato: Por defecto valida los controles requeridos,
    ' si se necesita validar más datos debe sobreescribirse este procedimiento
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim Validacion_correcta As Boolean = True
            '-- Nombre
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ' Checking goes on after a failure, so both the name and the query show their
                ' error marker in one pass.
                Validacion_correcta = False
            Else
                ' An empty message clears the marker left by an earlier failed attempt.
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
            '-- Consulta 
            If String.IsNullOrEmpty(uxtxtConsulta.Valor) Then
                uxErrorProvider.SetError(uxtxtConsulta, "Por favor, introduzca la consulta.")
                Validacion_correcta = False
            Else
                uxErrorProvider.SetError(uxtxtConsulta, String.Empty)
            End If
            Return Validacion_correcta
        Catch ex As Exception
            Log(ex, Me)
            ' An exception during the checks counts as invalid data.
            Return False
        End Try

    End Function

    'Opcional, dependiendo de si se necesita agregar parámetros al procedemiento de Guardado: 
    ' En este procedimiento se pueden añadir parámetros que no estén en la definición de los controles
    ' por ejemplo el Id de un presupuesto en una inserción de productos de un presupuesto
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        Try
            ' Adds @IdAplicacion, which no control on the form supplies.
            enlaces.ParametrosExtra.Add("@IdAplicacion", GLOBAL_IdAplicacion)
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    'Opcional, dependiendo de si necesitamos Guardar datos de la tabla sin utilizar los controles
    ' Dibujados sobre el Formulario
    Public Overrides Sub GuardarOtrosDatos()
        Dim Parametros As New Datos.GestorParametros
        Try
            Parametros = New Datos.GestorParametros
            With Parametros
                .Add("@IdConsultaSql", Id)
                .Add("@IdsTipoUsuario", uxlstTiposUsuario.Valor)
            End With
            Datos.Execute("up_ConsultasSql_TiposUsuario_Insert_Delete", Parametros)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


End Class
