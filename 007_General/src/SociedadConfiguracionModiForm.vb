' Edits one configuration value of a company through two combos (company, description) and a value
' text box. In modification mode both combos are locked; otherwise a positive IdSociedad
' preselects and locks the company, and a change handler reloads the descriptions for the chosen
' company. ValidarDatos first requires all three fields, then fetches a regular expression for the
' company and description pair and tests the value against it. Saving only adds the identity
' parameter to the links.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class SociedadConfiguracionModiForm
    Inherits GalvaraFormModi20

#Region "Atributos"

    ''' <summary>
    ''' Only a value above zero preselects and locks the company; zero leaves the company combo
    ''' free.
    ''' </summary>
    Private iIdSociedad As Integer

    ''' <summary>
    ''' Holds the last validation lookup and is overwritten each time the required-field checks
    ''' pass.
    ''' </summary>
    Private myDataTableValidacion As DataTable

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Identificador de la sociedad
    ''' </summary>
    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

#End Region

#Region "Funciones"

    Public Overrides Function CargarDatos() As DataTable

        ' No rows are loaded here; the form returns an empty table.
        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

        Try

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub PostInicializacion()

        Try

            ' In Modificacion mode the handler is never attached, so the descriptions are not
            ' reloaded.
            If Me.TipoApertura = TipoAperturaFormularioModificacion.Modificacion Then

                uxcmbSociedad.Enabled = False
                uxcmbDescripcion.Enabled = False

            Else

                ' For example, with iIdSociedad = 5 the combo shows company 5 and is disabled.
                If iIdSociedad > 0 Then

                    ControlUX.PonerValor(iIdSociedad, uxcmbSociedad.ComboBox)
                    uxcmbSociedad.Enabled = False

                End If

                AddHandler uxcmbSociedad.SelectedValueChanged, AddressOf uxcmbSociedad_SelectedValueChanged
                ' The value set above happened before the handler existed, so this direct call
                ' loads the descriptions for the current company.
                uxcmbSociedad_SelectedValueChanged(Nothing, Nothing)

            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Dim bValido As Boolean

        Try

            ' Each failed check sets this to False without returning, so all three error markers
            ' are refreshed in one pass.
            bValido = True


            '*** Validamos la sociedad ***

            If String.IsNullOrEmpty(uxcmbSociedad.Valor) Then

                uxErrorProvider.SetError(uxcmbSociedad, "Por favor, introduzca una sociedad.")
                bValido = False

            Else

                uxErrorProvider.SetError(uxcmbSociedad, String.Empty)

            End If


            '*** Validamos la descripción ***

            If String.IsNullOrEmpty(uxcmbDescripcion.Valor) Then

                uxErrorProvider.SetError(uxcmbDescripcion, "Por favor, introduzca una descripción.")
                bValido = False

            Else

                uxErrorProvider.SetError(uxcmbDescripcion, String.Empty)

            End If

            '*** Validamos el valor ***

            If String.IsNullOrEmpty(uxtxtValor.Valor) Then

                uxErrorProvider.SetError(uxtxtValor, "Por favor, introduzca un valor.")
                bValido = False

            Else

                uxErrorProvider.SetError(uxtxtValor, String.Empty)

            End If

            ' The lookup needs both ids, so it runs only when every field is filled.
            If bValido Then

                ' Si ha pasado las validaciones generícas, validamos con su expresión regular

                myDataTableValidacion = Datos.Select("up_SociedadesConfiguracion_Sociedades_Select_Validacion", _
                                                     "@IdSociedad", uxcmbSociedad.Valor, _
                                                     "@IdSociedadConfiguracion", uxcmbDescripcion.Valor)

                ' With no row returned, the value is accepted without a pattern check.
                If myDataTableValidacion.Rows.Count > 0 Then

                    ' Cuando la expresión regular no está vacía, entonces hay que validar
                    ' que el valor introducido, cumple la expresión regular.

                    If Len(CStr(myDataTableValidacion.Rows(0).Item("ExpresionRegular"))) > 0 Then

                        ' Only the first row's pattern is used; an empty pattern skips this test.
                        If Not Datos.RegExp.ValidarExpresion(uxtxtValor.Valor, CStr(myDataTableValidacion.Rows(0).Item("ExpresionRegular"))) Then

                            uxErrorProvider.SetError(uxtxtValor, "Por favor, introduzca un valor que valide la expresión regular.")
                            bValido = False

                        End If

                    End If

                End If

            End If

        Catch ex As Exception
            ' Any exception makes the data invalid instead of propagating.
            bValido = False
            Comun.ControlErrores.Log(ex, Me)
        End Try

        Return bValido

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)

        ' Pasamos el Identidad
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Cuando cambia la sociedad, se recargan las descripciones disponibles
    ''' </summary>
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, _
                                                   ByVal e As System.EventArgs)

        ' Clearing the text keeps a description from the previous company from staying shown.
        uxcmbDescripcion.ComboBox.Text = ""
        ' Clearing first stops repeated company changes from adding @IdSociedad more than once.
        uxcmbDescripcion.ParametrosSelect.Parametros.Clear()
        uxcmbDescripcion.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
        ' se cargan las descripciones de la sociedad
        uxcmbDescripcion.CargaDatos()

    End Sub

#End Region

End Class
