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


''' <summary>
''' Groups Shared helpers that keep no instance state, so every method is called through the class
''' name and each call reads fresh data from the stored procedures it names.
''' </summary>
Public Class Otros

#Region "Campos Especificos"

    ''' <summary>
    ''' Describes one specific field built by CamposEspecificosCargarCampos and later read by the
    ''' load, validate and save methods. iObligatorio and iEncriptar hold the 0/1 flags from the
    ''' row. myControl is the control created for the field, or a plain Label when the field is
    ''' encrypted and the password does not match.
    ''' </summary>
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
        ' Holds one entry per row returned by the procedure, in row order, including Label entries
        ' for locked encrypted fields, so later methods see every field the owner needs.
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

            ' Children are removed from the last index down, because removing at index i shifts
            ' later controls left and counting upward would skip every other one. Each removed
            ' control is disposed, so the panel can be rebuilt on every call and the previous
            ' controls are released.
            For i = tableLayoutPanel.Controls.Count - 1 To 0 Step -1
                controlAnadir = tableLayoutPanel.Controls(i)
                tableLayoutPanel.Controls.Remove(controlAnadir)
                controlAnadir.Dispose()
            Next
            ' Row styles are cleared with the controls because one Absolute 60-pixel style is
            ' added per field below; without clearing, a second call would keep the old styles and
            ' stack extra rows.
            tableLayoutPanel.RowStyles.Clear()
            ' Recorrer los campos específicos disponibles asociados
            ' Coger los campos específicos el tipo de propietario y el propietario asociado si son necesarios
            parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
            parametros.Add("@IdPropietarioCampo", idPropietarioCampo)
            ' Coger los campos específicos que son necesarios para el tipo de propietario y el propietario
            parametros.Add("@IdPropietarioDato", idPropietarioDato)
            ' The same three identifiers are sent again to the values procedure of each combo and
            ' tree below, so the field list and the possible values are chosen with the same owner
            ' context.
            dtCamposNecesarios = Comun.Datos.Select("up_CamposEspecificos_Select_CamposNecesarios", parametros)

            i = 0
            ' Each row yields at most one control in the panel and one entry in resultado; the
            ' panel flows them in row order, and each control is 58 pixels high inside its
            ' 60-pixel row.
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
                ' A field is locked when it is encrypted (Encriptar = 1) and the password passed
                ' in differs from the one stored for the owner. It still gets an entry, with a
                ' Label as its control, so the list keeps every field, and the load, validate and
                ' save methods apply the opposite test and skip it. And does not short-circuit, so
                ' both comparisons always run.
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
                    ' The field type decides the control; a type outside these five cases gets
                    ' neither control nor list entry, so it is left out of the form and out of
                    ' every later method.
                    Select Case campoEspecifico.iIdTipoCampoEspecifico
                        Case Datos.TiposCamposEspecificos.Texto
                            ' Text fields are wrapped in a Panel so the multiline box and its
                            ' expand button share one table cell.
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
                            ' Leaves 28 pixels for the button: 24 of width plus a 4-pixel gap.
                            ' With the container 200 wide at this moment, the text box is 172 wide
                            ' and the button's Left below becomes t.Left + 176, so it ends at
                            ' t.Left + 200.
                            t.Width = contenedor.Width - 28
                            t.AutoCubrir = False
                            t.AutoGuardar = False
                            t.RealizarSeguimientoDeCambios = True
                            t.AcceptsReturn = True
                            ' Links the button to this text box; with Top and Right anchors the
                            ' button follows the panel's right edge while the text box, anchored
                            ' left and right, stretches with it.
                            ampliar.ControlAsociado = t
                            ampliar.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                            ampliar.Top = 17
                            ampliar.Left = t.Left + t.Width + 4
                            ampliar.Height = 22
                            ampliar.Width = 24
                            ' The icon comes from the shared resource manager by key;
                            ' ResourceManager.GetObject gives Nothing when the key is missing.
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
                            ' New date pickers start at the current date and time. An optional
                            ' field shows the check box so the user can leave it unticked, a
                            ' mandatory one hides it; save and validation both read DateChecked to
                            ' tell an entered date from an empty one.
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
                            ' Tag receives a boxed copy of the structure as it stands now, with
                            ' myControl already set; later changes to campoEspecifico do not reach
                            ' it.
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
                                ' Mandatory fields get no unassigned item in the list, while
                                ' optional ones get one so the user can clear the choice.
                                labelComboConjunto = False
                            Else
                                labelComboConjunto = True
                            End If

                            ' Filters for this combo's own load: the field id plus the same owner
                            ' identifiers used for the field list.
                            comboValores.ParametrosSelect.Parametros.Add("@IdCampoEspecifico", fila("IdCampoEspecifico"))
                            comboValores.ParametrosSelect.Parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
                            comboValores.ParametrosSelect.Parametros.Add("@IdPropietarioCampo", idPropietarioCampo)
                            comboValores.ParametrosSelect.Parametros.Add("@IdPropietarioDato", idPropietarioDato)
                            comboValores.MiembroMostrar = "Nombre"
                            comboValores.MiembroValor = "IdCampoEspecificoValorPosible"
                            comboValores.AnadirElementoSinAsignar = labelComboConjunto
                            comboValores.ProcSelect = "up_CamposEspecificosValoresPosibles_Select_ValoresNecesarios"
                            ' Inicializacion and CargaDatosAhora must follow all property and
                            ' parameter assignments, since the data is loaded now with
                            ' AutoCargarDatos set off above.
                            comboValores.Inicializacion()
                            comboValores.CargaDatosAhora()
                            ' For a mandatory combo the selection is cleared after loading, so
                            ' nothing is preselected and CamposEspecificosValidarDatos reports it
                            ' until the user picks a value.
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
                            ' The tree adds the parent-value column, so the possible values from
                            ' the same procedure are nested by IdCampoEspecificoValorPosiblePadre.
                            arbolValores.MiembroValorPadre = "IdCampoEspecificoValorPosiblePadre"
                            arbolValores.AnadirElementoSinAsignar = labelTreeviewConjunto
                            arbolValores.ProcSelect = "up_CamposEspecificosValoresPosibles_Select_ValoresNecesarios"
                            arbolValores.Inicializacion()
                            arbolValores.CargaDatosAhora()
                            ' As with the combo, a mandatory tree starts with no node selected;
                            ' validation has no case for trees, so this is the only mandatory
                            ' handling they get here.
                            If Not labelTreeviewConjunto Then arbolValores.TreeView.SelectedNode = Nothing
                            ' Para los componentes de selección no usamos las propiedades Obligatorios, Encriptar estándares
                            ' porque tienen un tratamiento especial.
                    End Select
                End If
                i += 1
            Next
            ' The returned list is what the other CamposEspecificos methods take as
            ' listaCamposEspecificos. Any exception above leaves the panel partly rebuilt and
            ' returns Nothing instead.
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

            ' Key for this record's encrypted values: the owner data id padded with spaces and cut
            ' to 8 characters, so id 42 gives "42" plus six spaces and id 1234567890 gives
            ' "12345678". Save builds the same key, so a value written for one record decrypts
            ' only with that record's id.
            llaveEncriptacion = (idPropietarioDato & "        ").Substring(0, 8)
            ' Comprobar si ya había una contraseña validada
            contraseñaGuardada = CamposEspecificosContraseñaGuardada(idCampoEspecificoTipoPropietario, idPropietarioCampo)

            parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
            parametros.Add("@IdPropietario", idPropietarioDato)
            ' Returns every stored value for the owner record; the loop narrows it per field with
            ' the view's RowFilter instead of querying once per field.
            dt = Comun.Datos.Select("up_CamposEspecificosDatos_Select", parametros)

            For Each r In listaCamposEspecificos
                ' RowFilter replaces the previous filter each time; with no row for a field its
                ' control keeps the default set when it was built, such as the current date for a
                ' date field.
                dt.DefaultView.RowFilter = "IdCampoEspecifico = " & r.iIdCampoEspecifico
                If dt.DefaultView.Count > 0 Then
                    ' Only the first matching row is used; any further row for the same field is
                    ' ignored.
                    dato = dt.DefaultView(0)("Dato")
                    ' Desencriptar
                    If r.iEncriptar = 1 And dato IsNot DBNull.Value And contraseñaGuardada = contraseña Then dato = Comun.Datos.Encriptacion.DecryptData(dato, llaveEncriptacion)
                    ' Asignar el valor si no es encriptado o es encriptado pero el usuario ya ha introducido la contraseña
                    ' EN OTRO CASO, DEBE AVISAR AL USUARIO DE QUE DEBE INTRODUCIRLA PREVIAMENTE
                    If r.iEncriptar = 0 Or (r.iEncriptar = 1 And contraseñaGuardada = contraseña) Then
                        ' Dependiendo del tipo de control, asignar su valor
                        Select Case r.iIdTipoCampoEspecifico
                            ' Each cast matches the control type CamposEspecificosCargarCampos
                            ' created for that field type. Locked Labels never reach this point,
                            ' because this accessibility test is the negation of the locking test
                            ' used when building, as long as the stored password has not changed
                            ' between the two calls.
                            Case Datos.TiposCamposEspecificos.Texto
                                PonerValor(dato, CType(r.myControl, LabelText))
                            Case Datos.TiposCamposEspecificos.Numerico
                                PonerValor(dato, CType(r.myControl, LabelText))
                            ' Dates come back as text; a null or empty value is turned into
                            ' DBNull, so the date control never receives an empty string.
                            Case Datos.TiposCamposEspecificos.Fecha
                                dato = CStr(IsNullOrNothing(dato, ""))
                                PonerValor(IIf(CStr(dato).Length() = 0, DBNull.Value, dato), CType(r.myControl, LabelDate))
                            Case Datos.TiposCamposEspecificos.Valores
                                PonerValor(dato, CType(r.myControl, LabelCombo))
                            Case Datos.TiposCamposEspecificos.Arbol
                                ' Tree values are assigned directly through Valor rather than
                                ' through PonerValor, including a DBNull from the table.
                                CType(r.myControl, LabelTreeView).Valor = dato
                        End Select
                    End If
                End If
            Next

            ' Runs after all values are assigned and only outside ModoVer, so the control state
            ' recorded by GuardarEstadoControlesRecursivo includes the loaded values.
            If modiForm IsNot Nothing Then
                If Not modiForm.ModoVer Then
                    modiForm.InicializarEstadoControles()
                    modiForm.GuardarEstadoControlesRecursivo(tableLayoutPanel)
                End If
            End If

        Catch ex As Exception
            ' Errors are logged and swallowed; fields handled before the failure keep the values
            ' already set.
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks only accessible fields: the mandatory flag for every type, plus number format for
    ''' numeric fields. Each checked control's error text is set or cleared on errorProvider, so a
    ''' later call removes messages for fields now correct. Returns False if any field fails; tree
    ''' fields and unknown types fall to Case Else and are never flagged.
    ''' </summary>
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
                            ' Blank after trimming counts as empty, so "   " fails a mandatory
                            ' field. The message lowercases the caption, so a caption "Color"
                            ' gives "Por favor, introduzca color.".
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

                                ' Only non-empty text is checked with IsNumeric, so an optional
                                ' empty field passes; "abc" fails, while whether "12,5" passes
                                ' depends on the current culture's decimal separator.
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
                            ' CogeRegistroActual returning Nothing means no row is selected, which
                            ' is how a mandatory combo starts after its selection is cleared at
                            ' build time.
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
        ' If a step throws, for example when a control's Valor is Nothing and Trim fails, the
        ' exception is logged and the flag is returned as it stood at that moment.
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
            ' Saving stops here when validation fails. The user sees the reasons through
            ' errorProvider, and the caller gets no other signal because this is a Sub.
            If Not CamposEspecificosValidarDatos(listaCamposEspecificos, idCampoEspecificoTipoPropietario, idPropietarioCampo, idPropietarioDato, errorProvider, contraseña) Then Exit Sub
            contraseñaGuardada = CamposEspecificosContraseñaGuardada(idCampoEspecificoTipoPropietario, idPropietarioCampo)
            ' Collects the id of every field in the list, locked ones included; fields 3, 7 and 9
            ' give "3,7,9," and then "3,7,9" once the last comma is dropped. Ids in
            ' sCadenaIdsNoBorrar are appended, so "12" yields "3,7,9,12".
            For Each valor In listaCamposEspecificos
                cadenaIds &= valor.iIdCampoEspecifico & ","
            Next

            If cadenaIds <> String.Empty Then cadenaIds = Left(cadenaIds, Len(cadenaIds) - 1)
            If sCadenaIdsNoBorrar <> String.Empty Then cadenaIds &= "," & sCadenaIdsNoBorrar

            parametros = New GestorParametros
            parametros.Add("@IdPropietarioDato", idPropietarioDato)
            parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
            parametros.Add("@CadenaIdsCamposEspecificosNotIn", cadenaIds)
            ' Runs before the inserts, with the id list passed as the not-in set. Locked fields
            ' stay in that list even though the loop below skips them, so their stored values are
            ' not rewritten here.
            Execute("up_CamposEspecificosDatos_Delete", parametros)

            ' Same 8-character key that CamposEspecificosCargarDatos builds from the owner data
            ' id, so a saved value can be decrypted on the next load.
            llaveEncriptacion = (idPropietarioDato & "        ").Substring(0, 8)
            For Each r In listaCamposEspecificos
                If r.iEncriptar = 0 Or (r.iEncriptar = 1 And contraseñaGuardada = contraseña) Then
                    parametros = New GestorParametros
                    parametros.Add("@IdCampoEspecifico", r.iIdCampoEspecifico)
                    parametros.Add("@IdPropietario", idPropietarioDato)
                    parametros.Add("@IdCampoEspecificoTipoPropietario", idCampoEspecificoTipoPropietario)
                    ' Starts as DBNull, so a field type outside the five cases is saved as a null
                    ' value.
                    dato = DBNull.Value
                    Select Case r.iIdTipoCampoEspecifico
                        Case Datos.TiposCamposEspecificos.Texto
                            dato = CType(r.myControl, LabelText).Valor
                        Case Datos.TiposCamposEspecificos.Numerico
                            dato = CType(r.myControl, LabelText).Valor
                        Case Datos.TiposCamposEspecificos.Fecha
                            If CType(r.myControl, LabelDate).DateChecked Then
                                ' Stored as the current culture's short date text, without time;
                                ' load passes this text back to the date control, so both sides
                                ' depend on the same culture.
                                dato = CType(r.myControl, LabelDate).Valor.ToShortDateString
                            Else
                                dato = DBNull.Value
                            End If
                        Case Datos.TiposCamposEspecificos.Valores
                            dato = CType(r.myControl, LabelCombo).Valor
                        Case Datos.TiposCamposEspecificos.Arbol
                            dato = CType(r.myControl, LabelTreeView).Valor
                    End Select
                    ' Nulls are stored unencrypted; any other value is converted to text and
                    ' encrypted with the record key before it is sent.
                    If r.iEncriptar = 1 And dato IsNot DBNull.Value Then dato = Comun.Datos.Encriptacion.EncryptData(CStr(dato), llaveEncriptacion)
                    parametros.Add("@Dato", dato)
                    parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    ' Insert-or-update per field, tagged with the current identity; each field
                    ' gets a fresh parameter set because the parameter names repeat.
                    Execute("up_CamposEspecificosDatos_InsertYUpdate", parametros)
                End If
            Next
        Catch ex As Exception
            ' A failure is logged and ends the loop; values saved before it remain, and the delete
            ' above has already run.
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the owner's stored password and decrypts it with a key built like the data key but
    ''' from idPropietarioCampo, so 7 gives "7" plus seven spaces. Returns an empty string when
    ''' there is no row or any step fails. The load, validate and save methods compare this result
    ''' with the password the user typed.
    ''' </summary>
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
            ' Assigning to the function name and then leaving the Catch returns the empty string.
            CamposEspecificosContraseñaGuardada = String.Empty
            ControlErrores.LogModulo(ex)
        End Try
    End Function

#End Region

#Region "Firma XML"
    Public Shared Sub FirmarArchivoXML(ByRef documentoXml As XmlDocument, rol As String, nombreAplicacion As String)
    End Sub
#End Region

#Region "Contabilidad"

    ''' <summary>
    ''' Values match the 0/1 flag columns read from the fiscal-year and journal-entry rows, so the
    ''' numeric flag converts straight to this enum.
    ''' </summary>
    Public Enum ContabilidadModoTrabajo
        GeneracionManualAsientos = 0
        GeneracionAutomaticaAsientos = 1
    End Enum

    ''' <summary>
    ''' Filled by ContabilidadCargarEjercicio; iEjercicioCerrado keeps the 0/1 value of the Cerrado
    ''' column.
    ''' </summary>
    Public Structure ContabilidadEjercicio
        Public iIdEjercicio As Integer
        Public iEjercicioCerrado As Integer
        Public iContabilidadModoTrabajo As ContabilidadModoTrabajo
    End Structure

    ''' <summary>
    ''' Filled by ContabilidadCargarAsiento with the journal entry linked to an owner record, plus
    ''' its fiscal-year data.
    ''' </summary>
    Public Structure ContabilidadAsiento
        Public iIdAsiento As Integer
        Public iNumero As Integer
        Public iIdEjercicio As Integer
        Public iEjercicioCerrado As Integer
        Public iContabilidadModoTrabajo As ContabilidadModoTrabajo
    End Structure

    Public Enum ContabilidadPermitirModificacionRegistroTipoAccion
        Insertar = 1
        Modificar = 2
        Eliminar = 3
    End Enum

    ''' <summary>
    ''' Outcome of ContabilidadPermitirModificacionRegistro: the allow flag and the reason text to
    ''' show when it is False.
    ''' </summary>
    Public Structure ContabilidadPermitirModificacionRegistroResultado
        Public bPermitirModificacion As Boolean
        Public sCausa As String
    End Structure


    ''' <summary>
    ''' Starts with id 0, not closed and manual mode. When no fiscal-year row exists for the company
    ''' and year this default is returned, so iIdEjercicio = 0 means none was found. A failure
    ''' returns whatever was filled before it.
    ''' </summary>
    Public Shared Function ContabilidadCargarEjercicio(ByVal idSociedad As Integer, ByVal año As Integer) As ContabilidadEjercicio
        Dim resultado As ContabilidadEjercicio = Nothing
        Dim parametros As New Comun.Datos.GestorParametros
        Dim dr As DataRow
        Try
            resultado.iIdEjercicio = 0
            resultado.iEjercicioCerrado = 0
            resultado.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionManualAsientos
            parametros.Add("@IdSociedad", idSociedad)
            parametros.Add("@Año", año)
            dr = Comun.Datos.SelectRegistro("up_cb_Ejercicios_Select", parametros)
            If dr IsNot Nothing Then
                resultado.iIdEjercicio = dr("IdEjercicio")
                ' A null Cerrado or a null generation flag counts as 0, meaning open and manual.
                resultado.iEjercicioCerrado = IsNullOrNothing(dr("Cerrado"), 0)
                resultado.iContabilidadModoTrabajo = IsNullOrNothing(dr("GenerarAsientosAutomaticamente"), 0)
            End If
            Return resultado
        Catch ex As Exception
            Return resultado
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as ContabilidadCargarEjercicio: all zero and manual mode when the owner has no
    ''' entry, so iIdAsiento = 0 means none was found.
    ''' </summary>
    Public Shared Function ContabilidadCargarAsiento(ByVal idTipoPropietario As Integer, ByVal idPropietario As Integer) As ContabilidadAsiento
        Dim resultado As ContabilidadAsiento = Nothing
        Dim parametros As New Comun.Datos.GestorParametros
        Dim dr As DataRow
        Try
            resultado.iIdAsiento = 0
            resultado.iNumero = 0
            resultado.iIdEjercicio = 0
            resultado.iEjercicioCerrado = 0
            resultado.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionManualAsientos
            parametros.Add("@IdTipoPropietario", idTipoPropietario)
            parametros.Add("@IdPropietario", idPropietario)
            dr = Comun.Datos.SelectRegistro("up_cb_Asientos_Select", parametros)
            If dr IsNot Nothing Then
                resultado.iIdAsiento = dr("IdAsiento")
                resultado.iNumero = dr("Numero")
                resultado.iIdEjercicio = dr("IdEjercicio")
                resultado.iEjercicioCerrado = dr("EjercicioCerrado")
                resultado.iContabilidadModoTrabajo = IsNullOrNothing(dr("EjercicioGenerarAsientosAutomaticamente"), 0)
            End If
            Return resultado
        Catch ex As Exception
            Return resultado
        End Try
    End Function

    ''' <summary>
    ''' Asks the database whether inserting, changing or deleting a record is allowed. The optional
    ''' ids are sent only when above 0 and the dates only when their year is after 1900, so 0 and
    ''' the default date both mean not supplied.
    ''' </summary>
    Public Shared Function ContabilidadPermitirModificacionRegistro(ByVal idSociedad As Integer, ByVal año As Integer, ByVal tipoAccion As ContabilidadPermitirModificacionRegistroTipoAccion, Optional ByVal idSociedadAnterior As Integer = 0, Optional ByVal añoAnterior As Integer = 0, Optional ByVal idTipoPropietario As Integer = 0, Optional ByVal idPropietario As Integer = 0, Optional ByVal fechaComprobarBloqueo As Date = #1/1/1900#, Optional ByVal fechaAnteriorComprobarBloqueo As Date = #1/1/1900#) As ContabilidadPermitirModificacionRegistroResultado
        Dim resultado As New ContabilidadPermitirModificacionRegistroResultado
        Dim parametros As New Comun.Datos.GestorParametros
        Dim dr As DataRow
        Try
            ' Allowed by default: if the procedure returns no row, the change is permitted.
            resultado.bPermitirModificacion = True
            resultado.sCausa = String.Empty
            parametros.Add("@IdSociedad", idSociedad)
            parametros.Add("@Año", año)
            parametros.Add("@TipoAccion", tipoAccion)
            If idSociedadAnterior > 0 Then
                parametros.Add("@IdSociedadAnterior", idSociedadAnterior)
            End If
            If añoAnterior > 0 Then
                parametros.Add("@AñoAnterior", añoAnterior)
            End If
            If idTipoPropietario > 0 Then
                parametros.Add("@IdTipoPropietario", idTipoPropietario)
            End If
            If idPropietario > 0 Then
                parametros.Add("@IdPropietario", idPropietario)
            End If
            ' If either date is supplied, both date parameters are sent, the missing one as
            ' DBNull, together with the current identity. With only fechaComprobarBloqueo set,
            ' @ComprobarBloqueoFechaAnterior goes as DBNull.
            If fechaComprobarBloqueo.Year > 1900 Or fechaAnteriorComprobarBloqueo.Year > 1900 Then
                parametros.Add("@ComprobarBloqueoFecha", IIf(fechaComprobarBloqueo.Year > 1900, fechaComprobarBloqueo, DBNull.Value))
                parametros.Add("@ComprobarBloqueoFechaAnterior", IIf(fechaAnteriorComprobarBloqueo.Year > 1900, fechaAnteriorComprobarBloqueo, DBNull.Value))
                parametros.Add("@ComprobarBloqueoIdIdentidad", GLOBAL_IdIdentidad)
            End If
            parametros.Add("@DevolverSelectFinal", 1)
            dr = Comun.Datos.SelectRegistro("up_cb_ComprobacionesEjerciciosYAsientos_Select", parametros)
            If dr IsNot Nothing Then
                ' Any positive NumeroError blocks the change; sCausa is read from DescripcionError
                ' in both branches and is empty when null.
                If CInt(dr("NumeroError")) > 0 Then
                    resultado.bPermitirModificacion = False
                Else
                    resultado.bPermitirModificacion = True
                End If
                resultado.sCausa = IsNullOrNothing(dr("DescripcionError"), String.Empty)
            End If
            Return resultado
        Catch ex As Exception
            ' A failure blocks the change and puts the exception text in sCausa, so an error never
            ' results in permission.
            resultado.bPermitirModificacion = False
            resultado.sCausa = ex.Message
            Return resultado
        End Try
    End Function

    ''' <summary>
    ''' Opens the journal-entry list filtered to exactly the given comma-separated ids, with filters
    ''' and the edit form hidden, as a non-modal child of the main MDI window. An empty string only
    ''' shows a message, when messages are on.
    ''' </summary>
    Public Shared Sub ContabilidadVerAsientos(ByVal cadenaIdsAsientos As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim frm As New ContabilidadAsientosForm
        Try
            If cadenaIdsAsientos.Length > 0 Then
                With frm
                    .FiltrarSoloPorCadenaIdsAsientos = True
                    .CadenaIdsAsientos = cadenaIdsAsientos
                    .OcultarFiltros = True
                    .BuscarAlIniciar = True
                    .OcultarFormularioModificacionAsientos = True
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Show()
                End With
            Else
                If mostrarMensajes Then MsgBox("Los registros seleccionados no tienen ningún asiento relacionado.", MsgBoxStyle.Information, "Ver asientos")
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Grid overload: collects the entry-id column of the selected rows into a comma list and
    ''' passes it to the string overload.
    ''' </summary>
    Public Shared Sub ContabilidadVerAsientos(ByRef grid As DataGridView, ByVal nombreColumnaIdAsiento As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim sb As New Text.StringBuilder
        Dim cadenaIdsAsientos As String
        Dim RegistrosSeleccionados As List(Of DataRow)
        Dim posicion As Integer
        Try
            RegistrosSeleccionados = CogeListaRegistrosSeleccionados(grid)
            If RegistrosSeleccionados Is Nothing Then
                cadenaIdsAsientos = String.Empty
            Else
                For Each fila As DataRow In RegistrosSeleccionados
                    ' Null or zero ids are skipped, so rows without an entry add nothing; selected
                    ' ids 5, null and 8 build "5,8,".
                    If CInt(IsNullOrNothing(fila(nombreColumnaIdAsiento), 0)) > 0 AndAlso CStr(fila(nombreColumnaIdAsiento)).Length > 0 Then
                        sb.Append(fila(nombreColumnaIdAsiento).ToString & ",")
                    End If
                Next
                cadenaIdsAsientos = sb.ToString
                ' Drops the trailing comma, turning "5,8," into "5,8"; with nothing appended the
                ' string stays empty and the string overload shows its no-entries message.
                If sb.Length <> 0 Then
                    posicion = cadenaIdsAsientos.LastIndexOf(",")
                    cadenaIdsAsientos = cadenaIdsAsientos.Remove(posicion, 1)
                End If
            End If
            ContabilidadVerAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Owner overload: ContabilidadCrearCadenaAsientos first maps owner ids of the given type to
    ''' their entry ids.
    ''' </summary>
    Public Shared Sub ContabilidadVerAsientos(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim cadenaIdsAsientos As String = String.Empty
        Try
            cadenaIdsAsientos = ContabilidadCrearCadenaAsientos(idTipoPropietario, cadenaIdsPropietarios)
            ContabilidadVerAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Generates or regenerates the entries of the listed owner records after confirmation. The
    ''' account check runs first and may open dialogs. The procedure then returns the ids it
    ''' generated and the ids that failed, and the generated ids are shown even when some failed.
    ''' </summary>
    Public Shared Sub ContabilidadGenerarModificarAsientos(ByRef formulario As Comun.ControlUX.GalvaraForm, ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String, Optional ByVal mostrarMensajes As Boolean = True, Optional ByVal mostrarFormularioAsientos As Boolean = True)
        Dim mensaje As String
        Dim dr As DataRow
        Dim gp As Comun.Datos.GestorParametros
        Dim unoVarios As Boolean
        Dim cadenaIdsAsientos As String = String.Empty
        Try
            If cadenaIdsPropietarios.Length > 0 Then
                ' A comma in the id list only switches the messages to the plural form.
                If InStr(cadenaIdsPropietarios, ",") > 0 Then
                    unoVarios = True
                    mensaje = "Atención: Se van a generar los asientos de los registros seleccionados. ¿Desea continuar?"
                Else
                    unoVarios = False
                    mensaje = "Atención: Se va a generar el asiento. ¿Desea continuar?"
                End If
                ' Because of OrElse, with mostrarMensajes False no question is asked and
                ' generation goes ahead.
                If Not mostrarMensajes OrElse MsgBox(mensaje, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes Then
                    formulario.Cursor = Cursors.WaitCursor
                    ' False when accounts are still missing after the user was offered the
                    ' dialogs; nothing is generated then.
                    If ContabilidadComprobacionCuentasContables(idTipoPropietario, cadenaIdsPropietarios) Then
                        gp = New Comun.Datos.GestorParametros
                        gp.Add("@CadenaIdsPropietario", cadenaIdsPropietarios)
                        gp.Add("@IdTipoPropietario", idTipoPropietario)
                        gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                        dr = Comun.Datos.SelectRegistro("up_cb_Asientos_InsertYUpdate_DePropietarios", gp)
                        If dr IsNot Nothing Then
                            If CStr(dr("CadenaAsientosError")) <> String.Empty Then
                                mensaje = "No se han podido crear los siguientes asientos: " & vbNewLine & CStr(dr("CadenaAsientosError"))
                                If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Critical, "Generar asientos")
                            Else
                                If unoVarios Then
                                    mensaje = "Los asientos de los registros seleccionados se han generado correctamente."
                                Else
                                    mensaje = "El asiento se ha generado correctamente."
                                End If
                                If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Information, "Generar asientos")
                            End If
                            ' Read whether or not errors occurred, so the entries that were
                            ' generated are still shown.
                            cadenaIdsAsientos = dr("CadenaIdsAsientoGenerados")
                        End If
                        ' The cursor is restored before the entry list opens; if the procedure
                        ' returns no row the id list is empty, and with messages off nothing
                        ' opens.
                        formulario.Cursor = Cursors.Default
                        If mostrarFormularioAsientos Then ContabilidadVerAsientos(cadenaIdsAsientos, False)
                    Else
                        If mostrarMensajes Then MsgBox("No ha introducido todas las cuentas contables necesarias para generar el asiento.", MsgBoxStyle.Exclamation, "Generar asientos")
                    End If
                End If
            Else
                If mostrarMensajes Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Generar asientos")
            End If
            ' Reset again for the paths that never reach the inner reset.
            formulario.Cursor = Cursors.Default
        Catch ex As Exception
            formulario.Cursor = Cursors.Default
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the listed entries after confirmation; the procedure reports the ids it could not
    ''' delete in CadenaAsientosError, and these are listed to the user.
    ''' </summary>
    Public Shared Sub ContabilidadEliminarAsientos(ByVal cadenaIdsAsientos As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim mensaje As String
        Dim dr As DataRow
        Dim gp As Comun.Datos.GestorParametros
        Try
            If cadenaIdsAsientos.Length > 0 Then
                If Not mostrarMensajes OrElse MsgBox("Atención: Se van a eliminar los asientos de los registros seleccionados. ¿Desea continuar?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes Then
                    gp = New Comun.Datos.GestorParametros
                    gp.Add("@CadenaIdsAsiento", cadenaIdsAsientos)
                    gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    dr = Comun.Datos.SelectRegistro("up_cb_Asientos_Delete_Varios", gp)
                    If dr IsNot Nothing Then
                        If CStr(dr("CadenaAsientosError")) <> String.Empty Then
                            mensaje = "No se han podido eliminar los siguientes asientos: " & vbNewLine & CStr(dr("CadenaAsientosError"))
                            If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Critical, "Eliminar asientos")
                        Else
                            mensaje = "Los asientos se han eliminado correctamente."
                            If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Information, "Eliminar asientos")
                        End If
                    End If
                End If
            Else
                If mostrarMensajes Then MsgBox("Los registros seleccionados no tienen ningún asiento relacionado.", MsgBoxStyle.Information, "Eliminar asientos")
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Grid overload: builds the id list the same way as the grid overload of
    ''' ContabilidadVerAsientos and forwards it.
    ''' </summary>
    Public Shared Sub ContabilidadEliminarAsientos(ByRef grid As DataGridView, ByVal nombreColumnaIdAsiento As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim sb As New Text.StringBuilder
        Dim cadenaIdsAsientos As String
        Dim RegistrosSeleccionados As List(Of DataRow)
        Dim posicion As Integer
        Try
            RegistrosSeleccionados = CogeListaRegistrosSeleccionados(grid)
            If RegistrosSeleccionados Is Nothing Then
                cadenaIdsAsientos = String.Empty
            Else
                For Each fila As DataRow In RegistrosSeleccionados
                    If CInt(IsNullOrNothing(fila(nombreColumnaIdAsiento), 0)) > 0 AndAlso CStr(fila(nombreColumnaIdAsiento)).Length > 0 Then
                        sb.Append(fila(nombreColumnaIdAsiento).ToString & ",")
                    End If
                Next
                cadenaIdsAsientos = sb.ToString
                If sb.Length <> 0 Then
                    posicion = cadenaIdsAsientos.LastIndexOf(",")
                    cadenaIdsAsientos = cadenaIdsAsientos.Remove(posicion, 1)
                End If
            End If
            ContabilidadEliminarAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Owner overload: maps owner ids to entry ids with ContabilidadCrearCadenaAsientos before
    ''' deleting.
    ''' </summary>
    Public Shared Sub ContabilidadEliminarAsientos(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim cadenaIdsAsientos As String = String.Empty
        Try
            cadenaIdsAsientos = ContabilidadCrearCadenaAsientos(idTipoPropietario, cadenaIdsPropietarios)
            ContabilidadEliminarAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Driven by the owner type's configuration row, which names the select procedure, the name of
    ''' its id-list parameter and the column holding the entry id. Returns the non-zero entry ids as
    ''' a comma list such as "12,15". Returns an empty string when none exist or on any failure,
    ''' including a missing configuration row.
    ''' </summary>
    Public Shared Function ContabilidadCrearCadenaAsientos(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String) As String
        Dim sb As New Text.StringBuilder
        Dim cadenaIdsAsientos As String = String.Empty
        Dim posicion As Integer
        Dim gp As New Comun.Datos.GestorParametros
        Try
            Dim dr As DataRow = Comun.Datos.SelectRegistro("up_cb_TiposPropietarios_Select", "@IdTipoPropietario", idTipoPropietario)
            gp.Add(CStr(dr("NombreParametroCadenaIdsPropietarios")), cadenaIdsPropietarios)
            Dim dt As DataTable = Comun.Datos.Select(CStr(dr("ProcedimientoSelect")), gp)
            For Each fila As DataRow In dt.Rows
                If CInt(IsNullOrNothing(fila(CStr(dr("RegistroIdAsiento"))), 0)) > 0 AndAlso CStr(fila(CStr(dr("RegistroIdAsiento")))).Length > 0 Then
                    sb.Append(fila(CStr(dr("RegistroIdAsiento"))).ToString & ",")
                End If
            Next
            cadenaIdsAsientos = sb.ToString
            If sb.Length <> 0 Then
                posicion = cadenaIdsAsientos.LastIndexOf(",")
                cadenaIdsAsientos = cadenaIdsAsientos.Remove(posicion, 1)
            End If
            Return cadenaIdsAsientos
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' True when the owner type has no check procedure configured, or when, after the user's chance
    ''' to fill them in, no owner line lacks an account. The check procedure returns two tables:
    ''' owner rows missing an account, and a count of lines without one.
    ''' </summary>
    Public Shared Function ContabilidadComprobacionCuentasContables(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String) As Boolean
        Const _NO_ERRORES As Integer = 0
        Dim dr As DataRow
        Dim parametros As Comun.Datos.GestorParametros
        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim ds As New DataSet
        Dim formulario As ContabilidadCuentasContablesPropietariosModiForm
        Dim procComprobacion As String = String.Empty
        Try
            ContabilidadComprobacionCuentasContables = False
            dr = Comun.Datos.SelectRegistro("up_cb_TiposPropietarios_Select", "@IdTipoPropietario", idTipoPropietario)
            If dr IsNot Nothing Then procComprobacion = dr("ProcedimientoSelectComprobacionCuentasContables")
            If procComprobacion <> String.Empty Then
                parametros = New Comun.Datos.GestorParametros
                parametros.Add("@CadenaIdsPropietario", cadenaIdsPropietarios)
                ds = Comun.Datos.SelectDataSet(procComprobacion, parametros)
                dt = ds.Tables(0)
                dt2 = ds.Tables(1)
                ' Opens one modal account dialog per owner row lacking an account, prefilled with
                ' company, fiscal year and owner; Id is set only when the row already carries an
                ' assignment id.
                For Each fila As DataRow In dt.Rows
                    formulario = New ContabilidadCuentasContablesPropietariosModiForm
                    formulario.IdSociedad = fila("IdSociedad")
                    formulario.IdEjercicio = fila("IdEjercicio")
                    formulario.IdTipoPropietario = fila("IdTipoPropietario")
                    formulario.IdPropietario = fila("IdPropietario")
                    If CInt(IsNullOrNothing(fila("IdCuentaContablePropietario"), 0)) > 0 Then formulario.Id = fila("IdCuentaContablePropietario")
                    formulario.ShowDialog()
                Next
                ' The check runs again after the dialogs, and the result depends only on this
                ' second run.
                parametros = New Comun.Datos.GestorParametros
                parametros.Add("@CadenaIdsPropietario", cadenaIdsPropietarios)
                ds = Comun.Datos.SelectDataSet(procComprobacion, parametros)
                dt = ds.Tables(0)
                dt2 = ds.Tables(1)
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    ContabilidadComprobacionCuentasContables = False
                Else
                    ' Passes only with no rows in the first table and a zero count in the first
                    ' row of the second; an empty second table makes Rows(0) throw, which the
                    ' Catch turns into False.
                    If dt IsNot Nothing AndAlso dt.Rows.Count = 0 AndAlso dt2 IsNot Nothing AndAlso CInt(dt2.Rows(0)("NumeroLineasSinCuentaContable")) = _NO_ERRORES Then ContabilidadComprobacionCuentasContables = True
                End If
            Else
                ContabilidadComprobacionCuentasContables = True
            End If
        Catch ex As Exception
            ContabilidadComprobacionCuentasContables = False
            ControlErrores.LogModulo(ex)
        End Try
    End Function

#End Region

#Region "Descargar archivos"


    ''' <summary>
    ''' Imports every file in a folder or FTP directory. Each file gets an import record, is stored
    ''' through GestorArchivos2, is linked to its import type and is then deleted from the source.
    ''' Returns the number of files imported; a failure outside the per-file loop is logged and
    ''' returns 0, the Integer default.
    ''' </summary>
    Public Shared Function ImportarArchivos(ByVal idTipoPropietarioImportacionArchivos As Integer, ByVal idTipoPropietarioTiposImportacionArchivos As Integer, ByVal idTipoImportacionArchivo As Integer, ByVal servidorFtp As String, ByVal usuarioFtp As String, ByVal contraseñaFtp As String, ByVal rutaOrigen As String) As Integer
        Dim idImportacionArchivo As Integer
        Dim idArchivo As Integer
        Dim cont As Integer
        Dim gp As Comun.Datos.GestorParametros
        Dim listaArchivos As List(Of String)
        Dim rutaArchivos As String()
        Dim rutaCompleta As String
        Dim rutaArchivo As String
        Dim archivoImportar As Archivo
        Dim drConfiguracion As DataRow
        Dim rutaArchivoDescargar As String
        Dim ga As GestorArchivos2
        Dim usarFTP As Boolean
        Dim rutaOrigenUsada As String
        Dim rutaOrigenBarraFinal As String

        Try
            ' The FTP password arrives encrypted with a fixed key string and is decrypted before
            ' use; a null or empty value is left as is.
            If Not String.IsNullOrEmpty(contraseñaFtp) Then contraseñaFtp = Comun.Datos.Encriptacion.DecryptData(contraseñaFtp, "CLAVE_ENCRIPTACION")
            ' Any non-empty server switches the whole run to FTP; otherwise rutaOrigen is read as
            ' a file-system folder.
            usarFTP = Not String.IsNullOrEmpty(servidorFtp)
            gp = New Comun.Datos.GestorParametros
            listaArchivos = New List(Of String)
            rutaOrigenUsada = String.Empty
            If usarFTP Then
                ' Two URLs are built. rutaOrigenUsada carries only the user and is recorded and
                ' used for downloads, while rutaOrigenBarraFinal also embeds the escaped password
                ' and is used for listing and deleting. In the user name @ and . are escaped, so
                ' "u.x@y" becomes "u%2Ex%40y".
                rutaOrigenUsada = "ftp://" & usuarioFtp.Replace("@", "%40").Replace(".", "%2E") & "@" & servidorFtp & "/" & rutaOrigen
                rutaOrigenBarraFinal = "ftp://" & usuarioFtp.Replace("@", "%40").Replace(".", "%2E") & ":" & Uri.EscapeDataString(contraseñaFtp).Replace(".", "%2E") & "@" & servidorFtp & "/" & rutaOrigen
                listaArchivos = Actualizacion.CogeListaArchivosFtp(rutaOrigenBarraFinal)
            Else
                rutaOrigenUsada = rutaOrigen
                ' Only file names are kept, so both branches hand bare names to the loop; GetFiles
                ' lists no subfolders.
                rutaArchivos = Directory.GetFiles(rutaOrigen)
                For Each rutaCompleta In rutaArchivos
                    listaArchivos.Add(Path.GetFileName(rutaCompleta))
                Next
            End If
            For Each rutaArchivoCarpeta As String In listaArchivos
                Try
                    idArchivo = 0
                    ' Listing entries may start with a slash or backslash; trimming gives the
                    ' plain name used in every path below.
                    rutaArchivo = rutaArchivoCarpeta.TrimStart("/"c).TrimStart("\"c)
                    ' Thumbs.db is skipped before any record is created, so nothing has to be
                    ' undone for it.
                    If rutaArchivo.ToLower() = "thumbs.db" Then Continue For
                    gp = New Comun.Datos.GestorParametros
                    ' InputOutput so the procedure can return the new import id through the same
                    ' parameter, which is read right after Execute.
                    gp.Add("@IdImportacionArchivo", 0, ParameterDirection.InputOutput)
                    gp.Add("@IdTipoImportacionArchivo", idTipoImportacionArchivo)
                    gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    If usarFTP Then
                        gp.Add("@RutaCompletaOriginal", rutaOrigenUsada & "/" & rutaArchivo)
                    Else
                        gp.Add("@RutaCompletaOriginal", rutaOrigenUsada & "\" & rutaArchivo)
                    End If
                    Comun.Datos.Execute("up_ImportacionesArchivos_Insert", gp)
                    idImportacionArchivo = CInt(IsNullOrNothing(gp("@IdImportacionArchivo").Value, 0))
                    archivoImportar = New Archivo
                    archivoImportar.IdPropietario = idImportacionArchivo
                    archivoImportar.IdTipoPropietario = idTipoPropietarioImportacionArchivos
                    archivoImportar.Documento = rutaArchivo
                    archivoImportar.Nombre = rutaArchivo
                    archivoImportar.ModoTrabajo = TipoModoTrabajo.ModoSistema
                    drConfiguracion = Comun.Datos.SelectRegistro("up_ArchivosTiposPropietariosConfiguracion_Select", "@IdTipoPropietario", idTipoPropietarioTiposImportacionArchivos)
                    ' When the configuration row is missing or its storage type is not Carpeta,
                    ' the file goes into the database; a null storage type is read as 2 before the
                    ' comparison.
                    If drConfiguracion IsNot Nothing AndAlso CInt(IsNullOrNothing(drConfiguracion("TipoAlmacenamientoActual"), 2)) = TipoModoGuardado.Carpeta Then
                        archivoImportar.ModoGuardado = TipoModoGuardado.Carpeta
                        archivoImportar.RutaDestino = CStr(drConfiguracion("RutaDestino")) & "\"
                    Else
                        archivoImportar.ModoGuardado = TipoModoGuardado.BaseDeDatos
                    End If
                    If usarFTP Then
                        ' FTP files are first written to the temporary folder, whose path is
                        ' normalised to end with exactly one separator so the prefix test below
                        ' compares whole folder names.
                        Dim carpetaTemporal As String = Path.GetFullPath(WindowsAPI.CogerCarpetaTemporalGalvara()).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
                        rutaArchivoDescargar = Path.GetFullPath(Path.Combine(carpetaTemporal, rutaArchivo))
                        ' A name such as "..\x.txt" resolves outside the temporary folder and
                        ' raises an exception, which the per-file Catch logs before the import
                        ' record is removed.
                        If Not rutaArchivoDescargar.StartsWith(carpetaTemporal, StringComparison.OrdinalIgnoreCase) Then
                            Throw New IOException("La ruta del archivo queda fuera de la carpeta temporal: " & rutaArchivo)
                        End If
                        archivoImportar.ArchivoBinario = DescargaArchivoFtp(Path.Combine(rutaOrigenUsada, rutaArchivo), usuarioFtp, contraseñaFtp)
                        ' The bytes are kept on the Archivo and also written to the temporary
                        ' file, whose path becomes RutaOrigenAlSubir.
                        Comun.Datos.ConvertirBinarioEnArchivo(rutaArchivoDescargar, archivoImportar.ArchivoBinario)
                        archivoImportar.RutaOrigenAlSubir = rutaArchivoDescargar
                    Else
                        archivoImportar.RutaOrigenAlSubir = rutaOrigenUsada & "\" & rutaArchivo
                        archivoImportar.ArchivoBinario = System.IO.File.ReadAllBytes(rutaOrigenUsada & "\" & rutaArchivo)
                    End If
                    ' Without bytes no file is created, idArchivo stays 0 and the import record is
                    ' removed below.
                    If archivoImportar.ArchivoBinario IsNot Nothing Then
                        ga = New GestorArchivos2
                        idArchivo = ga.CrearArchivo(archivoImportar, Nothing, False)
                        ' The source file is deleted only after the file is created and linked to
                        ' its type, so a failure at either step leaves it at the source.
                        If idArchivo <> 0 Then
                            ga.AsignarPropietarioAArchivo(idTipoPropietarioTiposImportacionArchivos, idTipoImportacionArchivo, idArchivo)
                            If usarFTP Then
                                Actualizacion.EliminaArchivo(rutaOrigenBarraFinal & "/" & rutaArchivo)
                            Else
                                Call File.Delete(rutaOrigenUsada & "\" & rutaArchivo)
                            End If
                            cont += 1
                        End If
                    End If
                Catch ex As Exception
                    ControlErrores.LogModulo(ex, False)
                    ' Zeroing idArchivo makes the check below remove the import record created for
                    ' this file.
                    idImportacionArchivo = 0
                    idArchivo = 0
                End Try
                ' Undo step for every file that was not imported; it reads the import id from this
                ' iteration's parameter set.
                If idArchivo = 0 Then
                    Comun.Datos.Execute("up_ImportacionesArchivos_Delete", "@IdImportacionArchivo", CInt(IsNullOrNothing(gp("@IdImportacionArchivo").Value, 0)))
                End If
            Next
            Return cont
        Catch ex As Exception
            ControlErrores.LogModulo(ex, False)
        End Try
    End Function

    ''' <summary>
    ''' Downloads one file over FTP into memory and returns its bytes, or logs and returns Nothing
    ''' when the request or the transfer fails.
    ''' </summary>
    Public Shared Function DescargaArchivoFtp(ByVal rutaCompletaArchivo As String, ByVal usuario As String, ByVal contraseña As String) As Byte()
        Try
            Dim request As System.Net.FtpWebRequest = System.Net.FtpWebRequest.Create(rutaCompletaArchivo)
            request.Credentials = New System.Net.NetworkCredential(usuario, contraseña)
            request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
            ' No proxy and no kept-alive connection, so each download opens and closes its own
            ' control connection.
            request.Proxy = Nothing
            request.KeepAlive = False
            Dim response As System.Net.FtpWebResponse
            response = CType(request.GetResponse, System.Net.FtpWebResponse)
            Dim responseStream As Stream = Nothing
            Dim ms As New MemoryStream
            Try
                responseStream = response.GetResponseStream
                ' The bound 1024 gives a 1025-byte buffer; each Read returns up to that many bytes
                ' and 0 only at the end of the stream, which ends the loop.
                Dim buffer(1024) As Byte
                While (True)
                    Dim bytesRead As Integer = responseStream.Read(buffer, 0, buffer.Length)
                    If bytesRead = 0 Then Exit While
                    ms.Write(buffer, 0, bytesRead)
                End While
                ' Assigned before Finally runs, so the bytes survive the closing of the memory
                ' stream.
                DescargaArchivoFtp = ms.ToArray
            Finally
                ' Closes the response stream, the memory stream and the response whether or not
                ' reading succeeded.
                If responseStream IsNot Nothing Then responseStream.Close()
                ms.Close()
                response.Close()
            End Try
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
            Return Nothing
        End Try
    End Function

#End Region


End Class

End Namespace
