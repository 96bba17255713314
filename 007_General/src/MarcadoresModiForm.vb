' Edits one marker of a given marker type, along with its list of named colour values and, for
' advanced types, its per-user or per-group visibility rules. PreInicializacion reads the type row
' to title the form. It then either stretches the layout for simple types or loads the identity
' and group lists for advanced ones. PostInicializacion loads the values and security rows into
' two in-memory tables bound to grids, and the editor buttons only validate and add, modify or
' delete rows in those tables. The save pipeline sends the marker row through GuardarDatos and
' both tables through GuardarOtrosDatos, while MuestraColor and the bCambiandoColor flag keep the
' three colour up-downs, the preview label and the colour dialog in step.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Declaraciones

Public Class MarcadoresModiForm

#Region " Propiedades "

#Region " Propiedades publicas "

    ''' <summary>
    ''' Set only while the dialog's colour is copied into the three up-downs, so MuestraColor skips
    ''' the intermediate repaints; going from white to 0,128,0 would otherwise show 0,255,255 and
    ''' then 0,128,255 on the way.
    ''' </summary>
    Private bCambiandoColor As Boolean
    ''' <summary>
    ''' Colour values of the marker, loaded in PostInicializacion, changed locally by the value
    ''' buttons and written back in GuardarOtrosDatos.
    ''' </summary>
    Private myTableValores As DataTable
    ''' <summary>
    ''' Security rows of the marker, with two display columns added on load; changed locally and
    ''' written back in GuardarOtrosDatos.
    ''' </summary>
    Private myTableSeguridad As DataTable
    ''' <summary>
    ''' One row per identity with its user type and name; filled only for advanced marker types and
    ''' used both to fill the user combos and to label the security rows.
    ''' </summary>
    Private myTableSeguridadUnificadaIdentidad As DataTable

    Public Property IdTipoMarcador() As Integer

    ''' <summary>
    ''' Preselected in the owner type combo only when a new marker is being created.
    ''' </summary>
    Public Property IdTipoPropietario() As Integer

    Public Property NombreIconoFormulario() As String


#End Region

#End Region

#Region " Métodos "

#Region "Generales"

    ''' <summary>
    ''' Reads the marker type once and adapts the form: every caption is built from the lowercased
    ''' type name, and the MarcadorAvanzado flag chooses between the simple layout and loading the
    ''' security lists. If no type row is found, the designer captions stay and no list is loaded.
    ''' </summary>
    Public Overrides Sub PreInicializacion()

        Try

            'Datos estáticos del TipoMarcadorAvanzado. 
            Dim myRow As DataRow
            myRow = Recursos.Comun.Datos.SelectRegistro("up_mc_TipoMarcador_Select", _
                                                    "@IdTipoMarcador", IdTipoMarcador)

            If myRow IsNot Nothing Then

                ' Lowercased because it is embedded mid-sentence; a type named Etiqueta gives the
                ' title Añadir/Modificar tipo de etiqueta.
                Dim myNombre As String = LCase(myRow("Nombre").ToString)

                Me.Text = "Añadir/Modificar tipo de " & myNombre
                DirectCast(Me, GalvaraForm).Tag = NombreIconoFormulario

                uxgbxDatos.Text = "Datos del " & myNombre
                uxgbxValores.Text = "Valores del " & myNombre
                uxgbxSeguridad.Text = "Seguridad del " & myNombre

                uxtxtNombre.Label.Text = "Nombre del " & myNombre

                ' A null flag counts as 0, a simple type. The name box then widens until its right
                ' edge meets the security combo's right edge, and the values box grows down to the
                ' bottom of the security box. Example: combo right edge 400, name box at 10 with
                ' width 200 gives width += 190, ending at 400.
                If CInt(Recursos.Comun.Datos.IsNullOrNothing(myRow("MarcadorAvanzado"), 0)) = 0 Then
                    'Para modificar el tamaño del Nombre del Marcador.
                    Me.uxtxtNombre.Width += Me.uxcmbSeguridad.Left + Me.uxcmbSeguridad.Width - _
                            (Me.uxtxtNombre.Left + Me.uxtxtNombre.Width)

                    'Para modificar el tamaño de los Valores.
                    uxgbxValores.Height += Me.uxgbxSeguridad.Top + Me.uxgbxSeguridad.Height - _
                            (Me.uxgbxValores.Top + Me.uxgbxValores.Height)
                Else
                    ' Loaded here and reused by PostInicializacion for the grid labels and by the
                    ' user type combo for its user list.
                    myTableSeguridadUnificadaIdentidad = Recursos.Comun.Datos.Select("SeguridadUnificada_Identidad_Select")

                    ' ToTable(True, ...) keeps distinct IdTipoUsuario/TipoUsuario pairs, so each
                    ' user type appears once although the table holds one row per identity.
                    Recursos.Comun.ControlUX.CargaCombo(DirectCast(Me.uxcmbTipoUsuario.ComboBox, ComboBox), myTableSeguridadUnificadaIdentidad.DefaultView.ToTable(True, New String() {"IdTipoUsuario", "TipoUsuario"}), "TipoUsuario", "IdTipoUsuario")



                    ' Only groups of the current application are offered; the view is disposed
                    ' once its filtered copy is in the combo.
                    Using viewGrupo As New DataView(Recursos.Comun.Datos.Select("SeguridadUnificada_Grupo_Select"), "IdAplicacion=" & GLOBAL_IdAplicacion, String.Empty, DataViewRowState.CurrentRows)
                        Recursos.Comun.ControlUX.CargaCombo(DirectCast(Me.uxcmbGrupo.ComboBox, ComboBox), viewGrupo.ToTable, "Nombre", "IdGrupo")

                    End Using

                    
                End If


            End If

        Catch ex As Exception
            ' The error is logged with the form and a method tag instead of being rethrown, so a
            ' failure leaves the form open with whatever captions were already set.
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PreInicializacion]")

        End Try

    End Sub

    ''' <summary>
    ''' Runs with Id holding the marker being edited, or 0 for a new one. The colour up-down
    ''' handlers are attached only after both grids are loaded, and the white default set afterwards
    ''' goes through them.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        Try

            'Si se está dando de alta el marcador, colocar los filtros.
            If MyBase.Id = 0 Then
                Recursos.Comun.ControlUX.PonerValor(Me.IdTipoPropietario, Me.uxcmbTipoPropietario)
                Recursos.Comun.ControlUX.PonerValor(0, Me.uxcmbVerAlInicio)
                Recursos.Comun.ControlUX.PonerValor(0, Me.uxcmbSeguridad)
            End If

            myTableValores = Recursos.Comun.Datos.Select("up_mc_MarcadorValor_Select", "@IdMarcador", Id)
            Recursos.Comun.ControlUX.CargaGrid(myTableValores, Me.uxgrdValores)

            myTableSeguridad = Recursos.Comun.Datos.Select("up_mc_Marcador_SeguridadUnificada_Select", "@IdMarcador", Id)

            'Añadir dos columnas para el TipoUsuario, Usuario porque sino no saldrán en el grid por el tema calculado.
            myTableSeguridad.Columns.AddRange(New DataColumn() {New DataColumn("TipoUsuario", GetType(String)), New DataColumn("Usuario", GetType(String))})

            Dim myDataRows() As DataRow

            'Recorrer todas las líneas de Seguridad.
            For Each myDataRowSeguridad As DataRow In myTableSeguridad.Rows

                ' Reads myTableSeguridadUnificadaIdentidad, which PreInicializacion fills only for
                ' advanced types. A null IdIdentidad, as in group rows, becomes 0 in the filter,
                ' and only the first matching identity is used; rows with no match keep empty
                ' display cells.
                myDataRows = myTableSeguridadUnificadaIdentidad.Select("IdIdentidad=" & Recursos.Comun.Datos.IsNull(myDataRowSeguridad("IdIdentidad"), 0).ToString)

                If myDataRows.Length > 0 Then
                    myDataRowSeguridad("TipoUsuario") = myDataRows(0)("TipoUsuario")
                    myDataRowSeguridad("Usuario") = myDataRows(0)("Nombre")
                End If
            Next

            ' Marks every row Unchanged so the display text written above is not taken as a user
            ' edit when the table is saved.
            myTableSeguridad.AcceptChanges()
            Recursos.Comun.ControlUX.CargaGrid(myTableSeguridad, Me.uxgrdSeguridad)

            'Los Up-Downs.
            AddHandler uxnudRojo.ValueChanged, AddressOf MuestraColor
            AddHandler uxnudVerde.ValueChanged, AddressOf MuestraColor
            AddHandler uxnudAzul.ValueChanged, AddressOf MuestraColor
            AddHandler uxnudRojo.GotFocus, AddressOf Recursos.Comun.Eventos.SeleccionaTodoEnFoco
            AddHandler uxnudVerde.GotFocus, AddressOf Recursos.Comun.Eventos.SeleccionaTodoEnFoco
            AddHandler uxnudAzul.GotFocus, AddressOf Recursos.Comun.Eventos.SeleccionaTodoEnFoco

            'Dejar la marca blanca por defecto.
            Recursos.Comun.ControlUX.PonerValor(255, Me.uxnudRojo)
            Recursos.Comun.ControlUX.PonerValor(255, Me.uxnudVerde)
            Recursos.Comun.ControlUX.PonerValor(255, Me.uxnudAzul)

            'Ver al inicio de la seguridad por defecto.
            Recursos.Comun.ControlUX.PonerValor(0, Me.uxcmbVerAlInicioSeguridad)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")

        End Try

    End Sub

#End Region

#Region "GridValores"

    ''' <summary>
    ''' Paints each colour cell from its stored value once the form is shown, then starts listening
    ''' for selection changes.
    ''' </summary>
    Private Sub MarcadoresModiForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try

            PintaGrid()

            'Al final para que no lance el SelectionChanged que hace un CargarDatosLinea.
            AddHandler uxgrdValores.SelectionChanged, AddressOf uxgrdValores_SelectionChanged


        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[MarcadoresModiForm_Shown]")

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the preview label from the three up-downs at full opacity; a value outside 0 to 255
    ''' makes FromArgb throw, which is logged. It has an event signature so it serves both as the
    ''' ValueChanged handler and as a direct call.
    ''' </summary>
    Public Sub MuestraColor(sender As Object, e As EventArgs)

        Try

            If Not bCambiandoColor Then
                uxlblColor.BackColor = System.Drawing.Color.FromArgb(Convert.ToInt32(uxnudRojo.Valor), _
                                                                     Convert.ToInt32(uxnudVerde.Valor), _
                                                                     Convert.ToInt32(uxnudAzul.Valor))
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[MuestraColor]")

        End Try

    End Sub

    ''' <summary>
    ''' Opens the full colour dialog preset to the preview colour. On OK the chosen R, G and B are
    ''' copied into the up-downs with repainting suppressed; Cancel leaves everything as it was.
    ''' </summary>
    Private Sub uxbtnPaletaColor_Click(sender As Object, e As EventArgs) Handles uxbtnPaletaColor.Click
        Try
            Dim myColorPicker As New ColorDialog()

            myColorPicker.FullOpen = True

            myColorPicker.CustomColors(0) = uxlblColor.BackColor.ToArgb()
            myColorPicker.Color = uxlblColor.BackColor

            If myColorPicker.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                bCambiandoColor = True

                Recursos.Comun.ControlUX.PonerValor(myColorPicker.Color.R, uxnudRojo)
                Recursos.Comun.ControlUX.PonerValor(myColorPicker.Color.G, uxnudVerde)
                Recursos.Comun.ControlUX.PonerValor(myColorPicker.Color.B, uxnudAzul)

                bCambiandoColor = False
                ' Single repaint now that all three up-downs hold the dialog colour.
                MuestraColor(Me, New EventArgs)
            End If

            myColorPicker.Dispose()
            myColorPicker = Nothing

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnPaletaColor_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Only the marker name is required; the error icon is set or cleared on every call, so a
    ''' corrected name removes the old message. Any exception counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim myBooleValidado As Boolean = True

            'Nombre es obligatorio.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                myBooleValidado = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If

            Return myBooleValidado

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends the type and the session identity as extra parameters to the marker's own save, on
    ''' the GestorEnlaces the caller passes in.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdTipoMarcador", IdTipoMarcador)

        'Necesito saber cuál es la identidad a la que va a estar referenciado el Bookmark(Marcador).
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

    End Sub

    ''' <summary>
    ''' Saves the two child tables, each through its own GestorEnlaces. Columns are mapped to stored
    ''' procedure parameters with the first mapping flagged True, and the form's current Id is added
    ''' as IdMarcador.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try

            Dim myGestorEnlaces As New Recursos.Comun.Datos.GestorEnlaces(myTableValores)

            With myGestorEnlaces
                .ProcedimientoInsert = "up_mc_MarcadorValor_Insert"
                .ProcedimientoUpdate = "up_mc_MarcadorValor_Update"
                .ProcedimientoDelete = "up_mc_MarcadorValor_Delete"

                .Add("IdMarcadorValor", "@IdMarcadorValor", True)
                .Add("Color", "@Color")
                .Add("Nombre", "@Nombre")


                .ParametrosExtra.Add("IdMarcador", Id)

                .Actualiza()

            End With


            'Grid de Seguridad.
            myGestorEnlaces = New Recursos.Comun.Datos.GestorEnlaces(myTableSeguridad)

            ' Only the four mapped columns are sent; TipoUsuario, Usuario, Grupo and
            ' VerAlInicioTexto are not mapped.
            With myGestorEnlaces
                .ProcedimientoInsert = "up_mc_Marcador_SeguridadUnificada_Insert"
                .ProcedimientoUpdate = "up_mc_Marcador_SeguridadUnificada_Update"
                .ProcedimientoDelete = "up_mc_Marcador_SeguridadUnificada_Delete"

                .Add("IdMarcadorUsuario", "@IdMarcadorUsuario", True)
                .Add("IdIdentidad", "@IdIdentidad")
                .Add("IdGrupo", "@IdGrupo")
                .Add("VerAlInicio", "@VerAlInicio")


                .ParametrosExtra.Add("IdMarcador", Id)

                .Actualiza()

            End With

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")

        End Try
    End Sub

    ''' <summary>
    ''' Sets each row's colour cell background from the integer ARGB in the value column; white, for
    ''' instance, is stored as -1. Binding and layout are suspended around the loop, and a null
    ''' colour value makes CInt throw, which is logged.
    ''' </summary>
    Private Sub PintaGrid()
        Try
            Me.uxgrdValores.BindingContext(Me.uxgrdValores.DataSource).SuspendBinding()
            Me.uxgrdValores.SuspendLayout()
            Dim drGrid As DataGridViewRow

            For Each drGrid In uxgrdValores.Rows
                drGrid.Cells(Me.uxColumnValorColor.Name).Style.BackColor = System.Drawing.Color.FromArgb(CInt(drGrid.Cells(Me.uxColumnValorColorValor.Name).Value))
            Next

            Me.uxgrdValores.BindingContext(Me.uxgrdValores.DataSource).ResumeBinding()
            Me.uxgrdValores.ResumeLayout()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PintaGrid]")
        End Try

    End Sub

    ''' <summary>
    ''' The security box is usable only while the security combo holds 1; any other value, including
    ''' the 0 preset for new markers, disables it.
    ''' </summary>
    Private Sub uxcmbSeguridad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSeguridad.SelectedValueChanged
        Try
            Me.uxgbxSeguridad.Enabled = CInt(Me.uxcmbSeguridad.Valor) = 1

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxcmbSeguridad_SelectedValueChanged]")
        End Try
    End Sub

 
    ''' <summary>
    ''' Tells the shared validate and save routines whether to create a new row or change the
    ''' selected one.
    ''' </summary>
    Private Enum eTipoAccionLinea
        Nuevo = 1
        Modificar = 2
    End Enum

    ''' <summary>
    ''' Adds a value only when its name passes validation.
    ''' </summary>
    Private Sub uxbtnAñadirValor_Click(sender As Object, e As System.EventArgs) Handles uxbtnAñadirValor.Click
        Try
            If ValidacionLineaValor(eTipoAccionLinea.Nuevo) = False Then Exit Sub

            GuardarDatosLineaValor(eTipoAccionLinea.Nuevo)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnAñadirValor_Click]")
        End Try
    End Sub


    ''' <summary>
    ''' Edits the selected value row in place; nothing happens without a selection or with an
    ''' invalid name.
    ''' </summary>
    Private Sub uxbtnModificarValor_Click(sender As Object, e As System.EventArgs) Handles uxbtnModificarValor.Click
        Try

            Dim myDataRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdValores)

            If myDataRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificar")
                Exit Sub
            End If

            If ValidacionLineaValor(eTipoAccionLinea.Modificar) = False Then Exit Sub

            GuardarDatosLineaValor(eTipoAccionLinea.Modificar)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnModificarValor_Click]")
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the selected value from the local table after confirmation, but refuses a stored
    ''' value that any mark still uses.
    ''' </summary>
    Private Sub uxbtnEliminarValor_Click(sender As Object, e As EventArgs) Handles uxbtnEliminarValor.Click
        Try

            Dim myDataRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdValores)

            If myDataRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If
            If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then

                ' Rows added in this session have no numeric IdMarcadorValor, so the usage check
                ' runs only for stored values.
                If IsNumeric(myDataRow("IdMarcadorValor")) Then
                    Dim myId As String = CStr(myDataRow("IdMarcadorValor"))
                    If Not Recursos.Comun.Datos.SelectRegistro("up_mc_Marca_Select", "@IdMarcadorValor", myId) Is Nothing Then
                        MessageBox.Show("No se puede eliminar el valor " & myDataRow("Nombre").ToString & " porque existen registros asociados.", "Borrar valor punteo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                Recursos.Comun.ControlUX.EliminarRegistro(Me.uxgrdValores)

                ' The editor is cleared and the colours repainted after the removal.
                RestablecerDatosLineaValor()
                PintaGrid()
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnEliminarValor_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the value editor and resets the colour to white; through the ValueChanged handlers
    ''' the preview label follows.
    ''' </summary>
    Private Sub RestablecerDatosLineaValor()
        Recursos.Comun.ControlUX.PonerValor(String.Empty, Me.uxtxtNombreValor)
        Recursos.Comun.ControlUX.PonerValor(255, Me.uxnudRojo)
        Recursos.Comun.ControlUX.PonerValor(255, Me.uxnudVerde)
        Recursos.Comun.ControlUX.PonerValor(255, Me.uxnudAzul)
    End Sub


    ''' <summary>
    ''' Writes the editor's name and preview colour into a new row or into the selected row. The
    ''' colour comes from the label, so it is whatever MuestraColor last painted, and a modified row
    ''' changes in place in the grid.
    ''' </summary>
    Private Sub GuardarDatosLineaValor(ByVal myTipoAccionLinea As eTipoAccionLinea)
        Try

            Dim myDataRow As DataRow

            If myTipoAccionLinea = eTipoAccionLinea.Nuevo Then
                myDataRow = myTableValores.NewRow
                ' New rows carry the current marker Id, which is 0 for a marker not yet saved.
                myDataRow("IdMarcador") = Id

            Else
                myDataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdValores)
            End If

            If Not myDataRow Is Nothing Then
                myDataRow("Nombre") = uxtxtNombreValor.Valor
                myDataRow("Color") = Me.uxlblColor.BackColor.ToArgb()
            End If

            ' Only new rows are added, and only after they are filled, so they enter the table
            ' complete.
            If myTipoAccionLinea = eTipoAccionLinea.Nuevo Then
                myTableValores.Rows.Add(myDataRow)
            End If

            RestablecerDatosLineaValor()

            PintaGrid()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try
    End Sub


    ''' <summary>
    ''' Shows the selected value in the editor: the stored ARGB integer is split into R, G and B, so
    ''' -1 gives 255, 255, 255, and each up-down change repaints the preview.
    ''' </summary>
    Private Sub CargarDatosLineaValor()
        Try
            Dim myDataRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdValores)

            If myDataRow Is Nothing Then Exit Sub

            Recursos.Comun.ControlUX.PonerValor(myDataRow("Nombre"), Me.uxtxtNombreValor)

            Dim myColor As Color
            myColor = Color.FromArgb(CInt(myDataRow("Color")))

            Recursos.Comun.ControlUX.PonerValor(myColor.R, Me.uxnudRojo)
            Recursos.Comun.ControlUX.PonerValor(myColor.G, Me.uxnudVerde)
            Recursos.Comun.ControlUX.PonerValor(myColor.B, Me.uxnudAzul)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[CargarDatosLinea]")
        End Try
    End Sub


    ''' <summary>
    ''' Requires a name and rejects one used by another row. Both failure paths leave through Exit
    ''' Function, which returns the default False.
    ''' </summary>
    Private Function ValidacionLineaValor(ByVal myTipoAccionLinea As eTipoAccionLinea) As Boolean
        Try

            Dim myBooleValidado As Boolean = True

            If String.IsNullOrEmpty(uxtxtNombreValor.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombreValor, "Por favor, escribe el nombre.")
                myBooleValidado = False
                Exit Function
            End If

            ' Single quotes are doubled so the name is a valid filter literal, e.g. L'Azul becomes
            ' 'L''Azul'. For a modification, a match is accepted when it is the selected row
            ' keeping its own name.
            If Me.myTableValores.Select("Nombre = '" & Replace(Me.uxtxtNombreValor.Valor, "'", "''") & "'").Length > 0 Then
                If myTipoAccionLinea = eTipoAccionLinea.Nuevo OrElse (myTipoAccionLinea = eTipoAccionLinea.Modificar AndAlso Not Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdValores)("Nombre").ToString = uxtxtNombreValor.Valor) Then
                    Me.uxErrorProvider.SetError(Me.uxtxtNombreValor, "Atención, el nombre ya existe.")
                    myBooleValidado = False
                    Exit Function
                End If
            End If

            Me.uxErrorProvider.SetError(Me.uxtxtNombreValor, String.Empty)

            Return myBooleValidado

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ValidacionLinea]")
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Carga datos del Grid.
    ''' </summary>
    Private Sub uxgrdValores_SelectionChanged(sender As Object, e As System.EventArgs)

        ' Attached only once the form is shown; an empty selection is ignored.
        If uxgrdValores.CurrentRow IsNot Nothing Then
            CargarDatosLineaValor()
        End If
    End Sub

#End Region

#Region "Seguridad usuarios"

    ''' <summary>
    ''' Adds a security row only when the chosen user or group passes validation.
    ''' </summary>
    Private Sub uxbtnAñadirSeguridad_Click(sender As Object, e As EventArgs) Handles uxbtnAñadirSeguridad.Click
        Try
            If Not ValidacionLineaSeguridad(eTipoAccionLinea.Nuevo) Then Exit Sub

            GuardarDatosLineaSeguridad(eTipoAccionLinea.Nuevo)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnAñadirSeguridad_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected security row from the local table after confirmation; unlike values, no
    ''' usage check is made.
    ''' </summary>
    Private Sub uxbtnEliminarSeguridad_Click(sender As Object, e As EventArgs) Handles uxbtnEliminarSeguridad.Click
        Try

            Dim myDataRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdSeguridad)

            If myDataRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                Recursos.Comun.ControlUX.EliminarRegistro(Me.uxgrdSeguridad)
                RestablecerDatosLineaSeguridad()
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnEliminarSeguridad_Click]")
        End Try
    End Sub

    Private Sub RestablecerDatosLineaSeguridad()
    End Sub


    ''' <summary>
    ''' Fills a new or selected row from either the user or the group controls, depending on the
    ''' radio button, plus VerAlInicio and its display text. Only one of IdIdentidad and IdGrupo is
    ''' written, and the table must already hold the Grupo and VerAlInicioTexto columns from its
    ''' query.
    ''' </summary>
    Private Sub GuardarDatosLineaSeguridad(ByVal myTipoAccionLinea As eTipoAccionLinea)
        Try
            Dim myDataRow As DataRow

            If myTipoAccionLinea = eTipoAccionLinea.Nuevo Then
                myDataRow = myTableSeguridad.NewRow
                myDataRow("IdMarcador") = Id
            Else
                myDataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdSeguridad)
            End If

            If uxoptSeguridadUsuario.Checked Then
                myDataRow("IdIdentidad") = uxcmbUsuario.Valor
                myDataRow("TipoUsuario") = uxcmbTipoUsuario.ComboBox.Text
                myDataRow("Usuario") = uxcmbUsuario.ComboBox.Text
            Else
                myDataRow("IdGrupo") = uxcmbGrupo.Valor
                myDataRow("Grupo") = uxcmbGrupo.ComboBox.Text
            End If

            myDataRow("VerAlInicio") = uxcmbVerAlInicioSeguridad.Valor
            myDataRow("VerAlInicioTexto") = uxcmbVerAlInicioSeguridad.ComboBox.Text

            If myTipoAccionLinea = eTipoAccionLinea.Nuevo Then
                myTableSeguridad.Rows.Add(myDataRow)
            End If

            RestablecerDatosLineaSeguridad()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarDatosLineaSeguridad]")
        End Try
    End Sub

    ''' <summary>
    ''' Checks the user or the group branch according to the radio button. Each failed check sets
    ''' its own error, so several messages can show at once, and any failure makes the result False.
    ''' </summary>
    Private Function ValidacionLineaSeguridad(ByVal myTipoAccionLinea As eTipoAccionLinea) As Boolean
        Try


            Dim myBooleValidado As Boolean = True

            If uxoptSeguridadUsuario.Checked Then
                If uxcmbTipoUsuario.Valor Is Nothing Then
                    uxErrorProvider.SetError(Me.uxcmbTipoUsuario, "Por favor, seleccione el tipo de usuario.")
                    myBooleValidado = False
                Else
                    uxErrorProvider.SetError(Me.uxcmbTipoUsuario, String.Empty)
                End If

                ' A missing or zero user id fails, and a user already present in any current row
                ' counts as a duplicate.
                If Not uxcmbUsuario.ValorNullableOfInteger.GetValueOrDefault() > 0 Then
                    uxErrorProvider.SetError(Me.uxcmbUsuario, "Por favor, seleccione el usuario.")
                    myBooleValidado = False
                ElseIf myTableSeguridad.Select("IdIdentidad = " & uxcmbUsuario.Valor.ToString).Length > 0 Then 
                    uxErrorProvider.SetError(Me.uxcmbUsuario, "Atención, el usuario ya existe.")
                    myBooleValidado = False
                Else
                    uxErrorProvider.SetError(Me.uxcmbUsuario, String.Empty)
                End If
            Else
                If uxcmbGrupo.Valor Is Nothing Then
                    uxErrorProvider.SetError(Me.uxcmbGrupo, "Por favor, seleccione un grupo.")
                    myBooleValidado = False
                ElseIf myTableSeguridad.Select("IdGrupo = " & uxcmbGrupo.Valor.ToString).Length > 0 Then 
                    uxErrorProvider.SetError(Me.uxcmbGrupo, "Atención, el grupo ya existe.")
                    myBooleValidado = False
                Else
                    uxErrorProvider.SetError(Me.uxcmbGrupo, String.Empty)
                End If
            End If

            Return myBooleValidado

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ValidacionLineaSeguridad]")
            Return False
        End Try
    End Function


#End Region


    ''' <summary>
    ''' Muestra los combos según el tipo de seguridad elegido.
    ''' </summary>
    Private Sub uxoptSeguridad_CheckedChanged(sender As Object, e As System.EventArgs) Handles uxoptSeguridadUsuario.CheckedChanged, uxoptSeguridadGrupo.CheckedChanged
        Try

            ' One handler serves both radio buttons, showing only the combos of the chosen kind.
            Me.uxcmbGrupo.Visible = Me.uxoptSeguridadGrupo.Checked
            Me.uxcmbTipoUsuario.Visible = Me.uxoptSeguridadUsuario.Checked
            Me.uxcmbUsuario.Visible = Me.uxoptSeguridadUsuario.Checked


        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxoptSeguridad_CheckedChanged]")
        End Try
    End Sub


    ''' <summary>
    ''' Carga el Combo de Usuarios.
    ''' </summary>
    Private Sub uxcmbTipoUsuario_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxcmbTipoUsuario.SelectedValueChanged
        Try

            ' With no type chosen, the user combo keeps its previous list; otherwise it gets the
            ' distinct identities of that type from the list loaded in PreInicializacion.
            If Me.uxcmbTipoUsuario.Valor IsNot Nothing Then
                Using viewIdentidad As New DataView(myTableSeguridadUnificadaIdentidad, "IdTipoUsuario=" & Me.uxcmbTipoUsuario.Valor.ToString, String.Empty, DataViewRowState.CurrentRows)
                    Recursos.Comun.ControlUX.CargaCombo(DirectCast(Me.uxcmbUsuario.ComboBox, ComboBox), viewIdentidad.ToTable(True, New String() {"IdIdentidad", "Nombre"}), "Nombre", "IdIdentidad")
                End Using
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxcmbTipoUsuario_SelectedValueChanged]")
        End Try
    End Sub

#End Region

End Class
