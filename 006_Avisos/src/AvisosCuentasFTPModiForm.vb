Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class AvisosCuentasFTPModiForm

#Region " Variables "

#End Region

#Region " Funciones y métodos "

    Public Overrides Sub PreInicializacion()
        Try

            'Hacemos que la contraseña se vea de forma segura
            uxtxtContraseña.TextBox.UseSystemPasswordChar = True

            MyBase.PreInicializacion()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CargarDatos() As DataTable
        'Función que obtiene los datos iniciales del formulario
        'Los datos obtenidos conformarán el ámbito de DataTable myDataTable
        'Devolvemos algo para que el framework entienda que ha ido bien

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()
        Try
            'Cargamos controles
            uxErrorProviderSugerencias.Icon = ConvierteBitmapAIcono(GLOBAL_ResourceManager.GetObject("Bombilla16"))

            'Desciframos la pass
            If Me.Id Then
                ' Only when editing an existing record; a null stored password leaves the box as
                ' it was. The stored value is encoded, so it is decoded before display.
                If myDataTable.Rows(0)(uxtxtContraseña.NombreCampo) IsNot System.DBNull.Value Then
                    Dim pass As String = ComunAvisos.DatosAvisos.DescodificarCadena(myDataTable.Rows(0)(uxtxtContraseña.NombreCampo))
                    PonerValor(pass, uxtxtContraseña)
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        'Función que valida los datos introducidos en los controles
        'Recomiendo utilizar la clase ErrorProvider para informar al usuario

        Try
            ValidarDatos = True
            uxErrorProvider.Clear()
            uxErrorProviderSugerencias.Clear()
            ' The Tag flags whether any suggestion was raised, so it is reset on every validation
            ' to drop flags left by an earlier attempt.
            uxErrorProviderSugerencias.Tag = 0

            'Obligatorios
            If String.IsNullOrEmpty(uxtxtDireccion.Valor) Then
                uxErrorProvider.SetError(uxtxtDireccion, "Por favor, introduzca la dirección.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtDireccion, String.Empty)

                'Formato
                If Not String.IsNullOrEmpty(uxtxtDireccion.Valor) Then
                    ' A failed format match is only a suggestion and does not block saving, so an
                    ' address without an http, https or ftp scheme can still be saved after
                    ' confirmation.
                    If Not RegExp.ValidarExpresion(uxtxtDireccion.Valor, "(http|ftp|https):\/\/[\w\-_]+(\.[\w\-_]+)+([\w\-\.,@?^=%&amp;:/~\+#]*[\w\-\@?^=%&amp;/~\+#])?") Then
                        uxErrorProviderSugerencias.SetError(uxtxtDireccion, "La dirección parece incorrecta.")
                        uxErrorProviderSugerencias.Tag = 1
                    End If
                End If
            End If

            'Sugerencias
            'Directorio nulo
            If String.IsNullOrEmpty(uxtxtDirectorio.Valor) Then
                uxErrorProviderSugerencias.SetError(uxtxtDirectorio, "No ha indicado ninguna carpeta. Se utilizará el directorio raíz del FTP.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            'Contraseña nula
            If Not String.IsNullOrEmpty(uxtxtUsuario.Valor) AndAlso String.IsNullOrEmpty(uxtxtContraseña.Valor) Then
                uxErrorProviderSugerencias.SetError(uxtxtContraseña, "No ha introducido ninguna contraseña.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            ' The "may be wrong" question is only asked when every required field passed and at
            ' least one suggestion set the Tag to 1; otherwise the plain confirmation is used.
            If ValidarDatos AndAlso CInt(IsNothing(uxErrorProviderSugerencias.Tag, 0)) = 1 Then
                PreguntaGuardar = "Hay datos que podrían ser incorrectos. ¿Desea guardar de todas formas?"
            Else
                PreguntaGuardar = "¿Confirma que desea guardar los datos?"
            End If

        Catch ex As Exception
            ' An exception counts as failed validation.
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' A port of 0 is sent as DBNull. The password is sent encoded, the same form CargarControles
    ''' decodes.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try
            'Guarda los datos que necesitan tratamiento especial

            'Añadimos los parámetros ocultos al gestor de enlaces de la ventana
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            'Guardamos el puerto
            enlaces.ParametrosExtra.Add(uxnudPuerto.NombreParametro, IIf(uxnudPuerto.Valor = 0, System.DBNull.Value, uxnudPuerto.Valor))

            'Guardamos la pass codificada
            enlaces.ParametrosExtra.Add(uxtxtContraseña.NombreParametro, ComunAvisos.DatosAvisos.CodificarCadena(uxtxtContraseña.Valor))

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

End Class
