' Edits a service provider notice through overrides of a base form's lifecycle (initialization,
' loading, validation, saving). The subtype combo depends on the shipping type: changing the type
' updates the subtype query's parent parameter and reloads it. Validation separates blocking
' errors (uxErrorProvider) from soft warnings (uxErrorProviderSugerencias). The warning flag
' chooses the confirmation question shown before saving.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class AvisosProveedoresServiciosModiForm

#Region "Declaraciones"

    Private bDesdeCodigo As Boolean

#End Region

#Region "InicializarControles"

    Public Overrides Sub PreInicializacion()

        Try

            bDesdeCodigo = Debugger.IsAttached

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable()

    End Function

    Public Overrides Sub CargarControles()

        Try

            uxErrorProviderSugerencias.Icon = ConvierteBitmapAIcono(GLOBAL_ResourceManager.GetObject("Bombilla16"))

            ' With Id 0 the handler is called directly, so the subtype list is loaded for whatever
            ' type is already selected. Otherwise the subtype value is taken from the first row of
            ' the loaded table.
            If Id = 0 Then

                uxcmbIdTipoEnvio_SelectedValueChanged(Me, New EventArgs)

            Else

                uxcmbIdTipoSubTipoEnvio.PonerValor(DataTable.Rows(0))

            End If

        Catch ex As Exception

            Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

#End Region

#Region "Guardar Datos"

    Public Overrides Function ValidarDatos() As Boolean

        Try

            uxErrorProvider.Clear()

            Dim bRetVal As Boolean = True

            uxErrorProviderSugerencias.Clear()

            ' Tag is the warning flag. It is reset to 0 on every run so that a warning from an
            ' earlier validation does not change this run's prompt.
            uxErrorProviderSugerencias.Tag = 0

            If uxcmbIdTipoEnvio.Valor Is Nothing OrElse uxcmbIdTipoEnvio.Valor Is DBNull.Value Then

                uxErrorProvider.SetError(uxcmbIdTipoEnvio, "Por favor, introduzca un tipo de envío.")

                bRetVal = False

            Else

                ' A subtype is required only when its list holds more than one item.
                If uxcmbIdTipoSubTipoEnvio.ComboBox.Items.Count > 1 _
                    And (uxcmbIdTipoSubTipoEnvio.Valor Is Nothing OrElse (uxcmbIdTipoSubTipoEnvio.Valor Is DBNull.Value)) Then

                    uxErrorProvider.SetError(uxcmbIdTipoSubTipoEnvio, "Por favor, introduzca un subtipo de envío.")

                    bRetVal = False

                End If

            End If

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then

                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")

                bRetVal = False

            End If

            ' Only a non-empty path is checked. The pattern needs an http, https or ftp scheme,
            ' then :// and a host with at least one dot. A mismatch only warns and never makes
            ' validation fail.
            If Not String.IsNullOrEmpty(uxtxtRutaServicioWeb.Valor) AndAlso Not RegExp.ValidarExpresion(uxtxtRutaServicioWeb.Valor, "(http|ftp|https):\/\/[\w\-_]+(\.[\w\-_]+)+([\w\-\.,@?^=%&amp;:/~\+#]*[\w\-\@?^=%&amp;/~\+#])?") Then

                uxErrorProviderSugerencias.SetError(uxtxtRutaServicioWeb, "La ruta del servicio web parece incorrecta.")

                uxErrorProviderSugerencias.Tag = 1
            End If

            ' A form with no blocking errors but a suspicious path gets the "save anyway"
            ' question. Any blocking error leaves the plain question.
            If bRetVal = True AndAlso CInt(IsNothing(uxErrorProviderSugerencias.Tag, 0)) = 1 Then

                PreguntaGuardar = "Hay datos que podrían ser incorrectos. ¿Desea guardar de todas formas?"

            Else

                PreguntaGuardar = "¿Confirma que desea guardar los datos?"

            End If

            Return bRetVal

        Catch ex As Exception

            Log(ex, Me)

            Return False

        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

#Region "Eventos de los controles"

    Private Sub uxcmbIdTipoEnvio_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxcmbIdTipoEnvio.SelectedValueChanged

        Try

            If uxcmbIdTipoEnvio.Valor Is Nothing Then Exit Sub

            ' The selected type goes into @IdTipoPadre before reloading, so the reload uses the
            ' new parent type.
            uxcmbIdTipoSubTipoEnvio.ParametrosSelect.Parametros("@IdTipoPadre").Value = CInt(uxcmbIdTipoEnvio.Valor)

            uxcmbIdTipoSubTipoEnvio.CargaDatosAhora()

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

End Class
