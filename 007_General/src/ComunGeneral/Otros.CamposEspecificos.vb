Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports System.Security.Permissions
Imports Recursos.ModuloArchivos
Imports System.IO
Imports Recursos.Declaraciones
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml
Imports System.Text


Namespace ComunGeneral

' The custom fields' part of Otros (CamposEspecificos*), which the contacts' and incidents' edit screens use.
Partial Public Class Otros

#Region "Campos Especificos"

    Public Structure CamposEspecificos
        Public iIdCampoEspecifico As Integer
        Public iIdTipoCampoEspecifico As Datos.TiposCamposEspecificos
        Public iObligatorio As Integer
        Public iEncriptar As Integer
        Public myControl As Control
    End Structure

    ''' <summary>
    ''' Cargar los datos de los campos específicos necesarios para Obra o Inventario o Necesidad
    ''' </summary>
    Public Shared Function CamposEspecificosCargarCampos(ByRef modiForm As GalvaraFormModi20, ByRef tableLayoutPanel As TableLayoutPanel, idCampoEspecificoTipoPropietario As Integer, idPropietarioCampo As Integer, idPropietarioDato As Integer, contraseña As String) As List(Of CamposEspecificos)
        Dim resultado As New List(Of CamposEspecificos)
        Dim i As Integer
        Dim ampliar As BotonAmpliarTexto
        Dim t As LabelText
        Dim l As Label
        Dim comboValores As LabelCombo
        Dim arbolValores As LabelTreeView
        Dim datesPicker As LabelDate = Nothing
        Dim labelComboConjunto As Boolean
        Dim labelTreeviewConjunto As Boolean
        Dim campoEspecifico As CamposEspecificos = Nothing
        Dim controlAnadir As Control
        Dim dtCamposNecesarios As DataTable
        Dim parametros As New GestorParametros
        Dim estiloFila As RowStyle
        Dim contraseñaGuardada As String = String.Empty
        Try

            ' Comprobar si ya había una contraseña validada
            contraseñaGuardada = CamposEspecificosContraseñaGuardada(idCampoEspecificoTipoPropietario, idPropietarioCampo)
            ' Preparar el formulario para crear nuevos controles
            If modiForm IsNot Nothing Then modiForm.QuitarEstadoControlesRecursivo(tableLayoutPanel)

            For i = tableLayoutPanel.Controls.Count - 1 To 0 Step -1
                controlAnadir = tableLayoutPanel.Controls(i)
                tableLayoutPanel.Controls.Remove(controlAnadir)
                controlAnadir.Dispose()
            Next
            tableLayoutPanel.RowStyles.Clear()
            ' Recorrer los campos específicos disponibles asociados
            ' Coger los campos específicos el tipo de propietario y el propietario asociado si son necesarios
            parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
            parametros.Add("@IdPropietarioCampo", idPropietarioCampo)
            ' Coger los campos específicos que son necesarios para el tipo de propietario y el propietario
            parametros.Add("@IdPropietarioDato", idPropietarioDato)
            dtCamposNecesarios = Comun.Datos.Select("up_CamposEspecificos_Select_CamposNecesarios", parametros)

            i = 0
            For Each fila As DataRow In dtCamposNecesarios.Rows
                estiloFila = New RowStyle()
                estiloFila.Height = 60
                estiloFila.SizeType = SizeType.Absolute
                tableLayoutPanel.RowStyles.Add(estiloFila)
                campoEspecifico = New CamposEspecificos
                campoEspecifico.iIdCampoEspecifico = fila("IdCampoEspecifico")
                campoEspecifico.iIdTipoCampoEspecifico = fila("IdTipoCampoEspecifico")
                campoEspecifico.iObligatorio = fila("Obligatorio")
                campoEspecifico.iEncriptar = fila("Encriptar")
                If campoEspecifico.iEncriptar = 1 And contraseñaGuardada <> contraseña Then
                    l = New Label
                    campoEspecifico.myControl = l
                    resultado.Add(campoEspecifico)
                    tableLayoutPanel.Controls.Add(l)
                    l.Name = "uxlblCampo" & fila("IdCampoEspecifico")
                    l.Text = fila("Nombre") & vbNewLine & "Este dato está encriptado, debe introducir la contraseña correcta para ver o introducir el valor."
                    l.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    l.Margin = New Padding(8, 0, 8, 0)
                    l.Height = 58
                Else
                    Select Case campoEspecifico.iIdTipoCampoEspecifico
                        Case Datos.TiposCamposEspecificos.Texto
                            Dim contenedor As New Panel()
                            contenedor.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                            contenedor.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
                            contenedor.Height = 58
                            t = New LabelText()
                            campoEspecifico.myControl = t
                            resultado.Add(campoEspecifico)
                            ampliar = New BotonAmpliarTexto
                            contenedor.Controls.Add(t)
                            contenedor.Controls.Add(ampliar)
                            tableLayoutPanel.Controls.Add(contenedor)

                            t.Name = "uxtxtCampo" & fila("IdCampoEspecifico")
                            t.Texto = fila("Nombre")
                            t.Estilo = LabelBase.EstiloControl.LabelPequeño
                            t.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                            t.Margin = New Padding(8, 0, 8, 0)
                            ' Propiedades para tipo texto
                            t.Multiline = True
                            t.Height = 58
                            t.Width = contenedor.Width - 28
                            t.AutoCubrir = False
                            t.AutoGuardar = False
                            t.RealizarSeguimientoDeCambios = True
                            t.AcceptsReturn = True
                            ampliar.ControlAsociado = t
                            ampliar.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                            ampliar.Top = 17
                            ampliar.Left = t.Left + t.Width + 4
                            ampliar.Height = 22
                            ampliar.Width = 24
                            ampliar.Image = GLOBAL_ResourceManager.GetObject("Ampliar16")
                        Case Datos.TiposCamposEspecificos.Numerico
                            t = New LabelText()
                            campoEspecifico.myControl = t
                            resultado.Add(campoEspecifico)
                            tableLayoutPanel.Controls.Add(t)
                            t.Name = "uxtxtCampo" & fila("IdCampoEspecifico")
                            t.Texto = fila("Nombre")
                            t.Estilo = LabelBase.EstiloControl.LabelPequeño
                            t.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                            t.Margin = New Padding(8, 0, 8, 0)
                            ' Propiedades para tipo numerico
                            t.TipoDatosValidacion = TextBoxI.TipoDatos.Numerico
                            t.Multiline = False
                            t.Height = 58
                            t.AutoCubrir = False
                            t.AutoGuardar = False
                            t.RealizarSeguimientoDeCambios = True
                        Case Datos.TiposCamposEspecificos.Fecha
                            datesPicker = New LabelDate
                            campoEspecifico.myControl = datesPicker
                            resultado.Add(campoEspecifico)
                            tableLayoutPanel.Controls.Add(datesPicker)
                            datesPicker.Name = "uxpckCampo" & fila("IdCampoEspecifico")
                            datesPicker.Texto = fila("Nombre")
                            datesPicker.Estilo = LabelBase.EstiloControl.LabelPequeño
                            datesPicker.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                            datesPicker.Margin = New Padding(8, 0, 8, 0)
                            datesPicker.Height = 58
                            datesPicker.AutoCubrir = False
                            datesPicker.AutoGuardar = False
                            datesPicker.RealizarSeguimientoDeCambios = True
                            datesPicker.Valor = DateTime.Now
                            If campoEspecifico.iObligatorio = 1 Then
                                datesPicker.ShowCheckBox = False
                            Else
                                datesPicker.ShowCheckBox = True
                            End If
                        Case Datos.TiposCamposEspecificos.Valores
                            comboValores = New LabelCombo()
                            campoEspecifico.myControl = comboValores
                            resultado.Add(campoEspecifico)
                            tableLayoutPanel.Controls.Add(comboValores)
                            comboValores.Name = "uxcmbCampo" & fila("IdCampoEspecifico")
                            comboValores.Texto = fila("Nombre")
                            comboValores.Tag = campoEspecifico
                            comboValores.Estilo = LabelBase.EstiloControl.LabelPequeño
                            comboValores.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                            comboValores.Margin = New Padding(8, 0, 8, 0)
                            comboValores.Height = 58
                            comboValores.AutoCubrir = False
                            comboValores.AutoGuardar = False
                            comboValores.AutoCargarDatos = False
                            comboValores.RealizarSeguimientoDeCambios = True
                            ' Propiedades para tipo combo

                            If campoEspecifico.iObligatorio = 1 Then
                                labelComboConjunto = False
                            Else
                                labelComboConjunto = True
                            End If

                            comboValores.ParametrosSelect.Parametros.Add("@IdCampoEspecifico", fila("IdCampoEspecifico"))
                            comboValores.ParametrosSelect.Parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
                            comboValores.ParametrosSelect.Parametros.Add("@IdPropietarioCampo", idPropietarioCampo)
                            comboValores.ParametrosSelect.Parametros.Add("@IdPropietarioDato", idPropietarioDato)
                            comboValores.MiembroMostrar = "Nombre"
                            comboValores.MiembroValor = "IdCampoEspecificoValorPosible"
                            comboValores.AnadirElementoSinAsignar = labelComboConjunto
                            comboValores.ProcSelect = "up_CamposEspecificosValoresPosibles_Select_ValoresNecesarios"
                            comboValores.Inicializacion()
                            comboValores.CargaDatosAhora()
                            If Not labelComboConjunto Then comboValores.ComboBox.SelectedIndex = -1
                        Case Datos.TiposCamposEspecificos.Arbol
                            arbolValores = New LabelTreeView()
                            campoEspecifico.myControl = arbolValores
                            resultado.Add(campoEspecifico)
                            tableLayoutPanel.Controls.Add(arbolValores)
                            arbolValores.Name = "uxtreeCampo" & fila("IdCampoEspecifico")
                            arbolValores.Texto = fila("Nombre")
                            arbolValores.Tag = campoEspecifico
                            arbolValores.Estilo = LabelBase.EstiloControl.LabelPequeño
                            arbolValores.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                            arbolValores.Margin = New Padding(8, 0, 8, 0)
                            arbolValores.Height = 58
                            arbolValores.AutoCubrir = False
                            arbolValores.AutoGuardar = False
                            arbolValores.AutoCargarDatos = False
                            arbolValores.RealizarSeguimientoDeCambios = True
                            ' Propiedades para tipo combo
                            If campoEspecifico.iObligatorio = 1 Then
                                labelTreeviewConjunto = False
                            Else
                                labelTreeviewConjunto = True
                            End If
                            arbolValores.ParametrosSelect.Parametros.Add("@IdCampoEspecifico", fila("IdCampoEspecifico"))
                            arbolValores.ParametrosSelect.Parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
                            arbolValores.ParametrosSelect.Parametros.Add("@IdPropietarioCampo", idPropietarioCampo)
                            arbolValores.ParametrosSelect.Parametros.Add("@IdPropietarioDato", idPropietarioDato)
                            arbolValores.MiembroMostrar = "Nombre"
                            arbolValores.MiembroValor = "IdCampoEspecificoValorPosible"
                            arbolValores.MiembroValorPadre = "IdCampoEspecificoValorPosiblePadre"
                            arbolValores.AnadirElementoSinAsignar = labelTreeviewConjunto
                            arbolValores.ProcSelect = "up_CamposEspecificosValoresPosibles_Select_ValoresNecesarios"
                            arbolValores.Inicializacion()
                            arbolValores.CargaDatosAhora()
                            If Not labelTreeviewConjunto Then arbolValores.TreeView.SelectedNode = Nothing
                            ' Para los componentes de selección no usamos las propiedades Obligatorios, Encriptar estándares
                            ' porque tienen un tratamiento especial.
                    End Select
                End If
                i += 1
            Next
            Return resultado

        Catch ex As Exception
            ' Devolvemos nada si ha habido algún error
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Cargar los datos de un registro dados unos controles auxiliares de un tipo de propietario y propietario
    ''' de campos específicos ya configurados
    ''' </summary>
    Public Shared Sub CamposEspecificosCargarDatos(ByRef modiForm As GalvaraFormModi20, ByRef listaCamposEspecificos As List(Of CamposEspecificos), ByRef tableLayoutPanel As TableLayoutPanel, idCampoEspecificoTipoPropietario As Integer, idPropietarioCampo As Integer, idPropietarioDato As Integer, contraseña As String)
        Dim dt As DataTable
        Dim parametros As New GestorParametros
        Dim llaveEncriptacion As String
        Dim contraseñaGuardada As String = String.Empty
        Dim dato As Object
        Dim r As CamposEspecificos
        Try

            llaveEncriptacion = (idPropietarioDato & "        ").Substring(0, 8)
            ' Comprobar si ya había una contraseña validada
            contraseñaGuardada = CamposEspecificosContraseñaGuardada(idCampoEspecificoTipoPropietario, idPropietarioCampo)

            parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
            parametros.Add("@IdPropietario", idPropietarioDato)
            dt = Comun.Datos.Select("up_CamposEspecificosDatos_Select", parametros)

            For Each r In listaCamposEspecificos
                dt.DefaultView.RowFilter = "IdCampoEspecifico = " & r.iIdCampoEspecifico
                If dt.DefaultView.Count > 0 Then
                    dato = dt.DefaultView(0)("Dato")
                    ' Desencriptar
                    If r.iEncriptar = 1 And dato IsNot DBNull.Value And contraseñaGuardada = contraseña Then dato = Comun.Datos.Encriptacion.DecryptData(dato, llaveEncriptacion)
                    ' Asignar el valor si no es encriptado o es encriptado pero el usuario ya ha introducido la contraseña
                    ' EN OTRO CASO, DEBE AVISAR AL USUARIO DE QUE DEBE INTRODUCIRLA PREVIAMENTE
                    If r.iEncriptar = 0 Or (r.iEncriptar = 1 And contraseñaGuardada = contraseña) Then
                        ' Dependiendo del tipo de control, asignar su valor
                        Select Case r.iIdTipoCampoEspecifico
                            Case Datos.TiposCamposEspecificos.Texto
                                PonerValor(dato, CType(r.myControl, LabelText))
                            Case Datos.TiposCamposEspecificos.Numerico
                                PonerValor(dato, CType(r.myControl, LabelText))
                            Case Datos.TiposCamposEspecificos.Fecha
                                dato = CStr(IsNullOrNothing(dato, ""))
                                PonerValor(IIf(CStr(dato).Length() = 0, DBNull.Value, dato), CType(r.myControl, LabelDate))
                            Case Datos.TiposCamposEspecificos.Valores
                                PonerValor(dato, CType(r.myControl, LabelCombo))
                            Case Datos.TiposCamposEspecificos.Arbol
                                CType(r.myControl, LabelTreeView).Valor = dato
                        End Select
                    End If
                End If
            Next

            If modiForm IsNot Nothing Then
                If Not modiForm.ModoVer Then
                    modiForm.InicializarEstadoControles()
                    modiForm.GuardarEstadoControlesRecursivo(tableLayoutPanel)
                End If
            End If

        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Function CamposEspecificosValidarDatos(ByRef listaCamposEspecificos As List(Of CamposEspecificos), idCampoEspecificoTipoPropietario As Integer, idPropietarioCampo As Integer, idPropietarioDato As Integer, ByRef errorProvider As ErrorProvider, contraseña As String) As Boolean
        Dim validado As Boolean
        Dim r As CamposEspecificos
        Dim contraseñaGuardada As String = String.Empty
        Try
            validado = True
            ' Comprobar si ya había una contraseña validada
            contraseñaGuardada = CamposEspecificosContraseñaGuardada(idCampoEspecificoTipoPropietario, idPropietarioCampo)
            For Each r In listaCamposEspecificos
                ' Comprobar solamente si es un dato accesible
                If r.iEncriptar = 0 Or (r.iEncriptar = 1 And contraseñaGuardada = contraseña) Then
                    ' Dependiendo del tipo de control, validar su valor
                    Select Case r.iIdTipoCampoEspecifico
                        Case Datos.TiposCamposEspecificos.Texto
                            If r.iObligatorio = 1 And CType(r.myControl, LabelText).Valor.Trim().Length = 0 Then
                                errorProvider.SetError(r.myControl, "Por favor, introduzca " & CType(r.myControl, LabelText).Texto.ToLower & ".")
                                validado = False
                            Else
                                errorProvider.SetError(r.myControl, String.Empty)
                            End If
                        Case Datos.TiposCamposEspecificos.Numerico
                            If r.iObligatorio = 1 And CType(r.myControl, LabelText).Valor.Trim().Length = 0 Then
                                errorProvider.SetError(r.myControl, "Por favor, introduzca " & CType(r.myControl, LabelText).Texto.ToLower & ".")
                                validado = False
                            Else
                                errorProvider.SetError(r.myControl, String.Empty)

                                If CType(r.myControl, LabelText).Valor.Trim().Length > 0 And Not IsNumeric(CType(r.myControl, LabelText).Valor) Then
                                    errorProvider.SetError(r.myControl, "El valor introducido no es correcto, debe introducir un dato numérico.")
                                    validado = False
                                Else
                                    errorProvider.SetError(r.myControl, String.Empty)
                                End If
                            End If
                        Case Datos.TiposCamposEspecificos.Fecha
                            If r.iObligatorio = 1 And Not CType(r.myControl, LabelDate).DateChecked Then
                                errorProvider.SetError(r.myControl, "Por favor, introduzca " & CType(r.myControl, LabelDate).Texto.ToLower & ".")
                                validado = False
                            Else
                                errorProvider.SetError(r.myControl, String.Empty)
                            End If
                        Case Datos.TiposCamposEspecificos.Valores
                            If r.iObligatorio = 1 And CogeRegistroActual(CType(r.myControl, LabelCombo).ComboBox) Is Nothing Then
                                errorProvider.SetError(r.myControl, "Por favor, seleccione " & CType(r.myControl, LabelCombo).Texto.ToLower & ".")
                                validado = False
                            Else
                                errorProvider.SetError(r.myControl, String.Empty)
                            End If
                        Case Else
                    End Select
                End If
            Next

        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
        Return validado
    End Function

    ''' <summary>
    ''' Guardar los datos de un registro dados unos controles auxiliares de un tipo de propietario y propietario
    ''' de campos específicos ya configurados
    ''' </summary>
    Public Shared Sub CamposEspecificosGuardarDatos(ByRef listaCamposEspecificos As List(Of CamposEspecificos), idCampoEspecificoTipoPropietario As Integer, idPropietarioCampo As Integer, idPropietarioDato As Integer, ByRef errorProvider As ErrorProvider, contraseña As String, Optional ByVal sCadenaIdsNoBorrar As String = "")
        Dim parametros As New GestorParametros
        Dim llaveEncriptacion As String
        Dim cadenaIds As String
        Dim contraseñaGuardada As String = String.Empty
        Dim dato As Object
        Dim valor, r As CamposEspecificos
        Try
            cadenaIds = String.Empty
            If Not CamposEspecificosValidarDatos(listaCamposEspecificos, idCampoEspecificoTipoPropietario, idPropietarioCampo, idPropietarioDato, errorProvider, contraseña) Then Exit Sub
            contraseñaGuardada = CamposEspecificosContraseñaGuardada(idCampoEspecificoTipoPropietario, idPropietarioCampo)
            For Each valor In listaCamposEspecificos
                cadenaIds &= valor.iIdCampoEspecifico & ","
            Next

            If cadenaIds <> String.Empty Then cadenaIds = Left(cadenaIds, Len(cadenaIds) - 1)
            If sCadenaIdsNoBorrar <> String.Empty Then cadenaIds &= "," & sCadenaIdsNoBorrar

            parametros = New GestorParametros
            parametros.Add("@IdPropietarioDato", idPropietarioDato)
            parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
            parametros.Add("@CadenaIdsCamposEspecificosNotIn", cadenaIds)
            Execute("up_CamposEspecificosDatos_Delete", parametros)

            llaveEncriptacion = (idPropietarioDato & "        ").Substring(0, 8)
            For Each r In listaCamposEspecificos
                If r.iEncriptar = 0 Or (r.iEncriptar = 1 And contraseñaGuardada = contraseña) Then
                    parametros = New GestorParametros
                    parametros.Add("@IdCampoEspecifico", r.iIdCampoEspecifico)
                    parametros.Add("@IdPropietario", idPropietarioDato)
                    parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
                    dato = DBNull.Value
                    Select Case r.iIdTipoCampoEspecifico
                        Case Datos.TiposCamposEspecificos.Texto
                            dato = CType(r.myControl, LabelText).Valor
                        Case Datos.TiposCamposEspecificos.Numerico
                            dato = CType(r.myControl, LabelText).Valor
                        Case Datos.TiposCamposEspecificos.Fecha
                            If CType(r.myControl, LabelDate).DateChecked Then
                                dato = CType(r.myControl, LabelDate).Valor.ToShortDateString
                            Else
                                dato = DBNull.Value
                            End If
                        Case Datos.TiposCamposEspecificos.Valores
                            dato = CType(r.myControl, LabelCombo).Valor
                        Case Datos.TiposCamposEspecificos.Arbol
                            dato = CType(r.myControl, LabelTreeView).Valor
                    End Select
                    If r.iEncriptar = 1 And dato IsNot DBNull.Value Then dato = Comun.Datos.Encriptacion.EncryptData(CStr(dato), llaveEncriptacion)
                    parametros.Add("@Dato", dato)
                    parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    Execute("up_CamposEspecificosDatos_InsertYUpdate", parametros)
                End If
            Next
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Function CamposEspecificosContraseñaGuardada(idCampoEspecificoTipoPropietario As Integer, idPropietarioCampo As Integer) As String
        Dim parametros As New GestorParametros
        Dim dr As DataRow
        Try
            Dim contraseña As String = String.Empty
            Dim llaveEncriptacion As String = (idPropietarioCampo & "        ").Substring(0, 8)
            ' Accedemos al tipo de propietario y propietario del campo específico y buscamos si tiene
            ' ya guardada una contraseña que el usuario haya introducido
            parametros.Add("@IdPropietario", idPropietarioCampo)
            parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
            dr = Comun.Datos.SelectRegistro("up_CamposEspecificosPropietariosDatos_Select", parametros)
            If dr IsNot Nothing Then
                contraseña = Comun.Datos.Encriptacion.DecryptData(dr("Contraseña"), llaveEncriptacion)
            End If
            Return contraseña
        Catch ex As Exception
            CamposEspecificosContraseñaGuardada = String.Empty
            ControlErrores.LogModulo(ex)
        End Try
    End Function

#End Region

End Class
End Namespace
