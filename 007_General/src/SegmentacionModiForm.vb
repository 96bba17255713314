' Edits a segmentation record and its list of member owners. PostInicializacion loads the members
' into a local DataTable that the grid shows. The Añadir, Eliminar and multi-select search paths
' change only that table, and GuardarOtrosDatos writes all of its changes to the database. The
' member type chosen in the combo sets up the owner finder and stores the search form to open. The
' finder button reads that stored form, so the type must be chosen before searching.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun

Public Class SegmentacionModiForm
    Inherits GalvaraFormModi20

#Region "Atributos"

    ''' <summary>
    ''' Holds the members for this segmentation. The grid, the line add and delete actions and the
    ''' batch save in GuardarOtrosDatos all work on this one table.
    ''' </summary>
    Private myTableIntegrantes As DataTable
    ''' <summary>
    ''' Fully qualified type name of the search form for the chosen member type. The combo handler
    ''' sets it and uxfndPropietario_ClickBoton reads it.
    ''' </summary>
    Private sFormulario_TipoIntegrante As String
    Private sIdsPropietariosSeleccionados As String

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' Tells the line validation and save routines whether to add a new row or edit the grid's
    ''' current row.
    ''' </summary>
    Private Enum TipoAccionLinea
        Nuevo = 0
        Modificar = 1
    End Enum

#End Region

#Region "Implementación de la clase abstracta IManttoModi20"

    Public Overrides Sub PostInicializacion()
        Try

            ' With a new record, Id is presumably 0, so the table comes back empty but keeps its
            ' schema for rows added later.
            myTableIntegrantes = Datos.Select("up_Segmentacion_Propietarios_Select", "@IdSegmentacion", Id)
            CargaGrid(myTableIntegrantes, uxgrdIntegrantes)

            ' Once an existing segmentation has members, the type can no longer change, so every
            ' member row stays of one type.
            If Id > 0 AndAlso myTableIntegrantes.Rows.Count > 0 Then
                uxcmbTipoIntegrante.Enabled = False
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    Private Sub uxcmbTipoIntegrante_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxcmbTipoIntegrante.SelectedValueChanged

        Dim myRow As DataRow

        Try

            ' The finder is reset first, so an owner picked under the previous type is never kept
            ' under the new one.
            uxfndPropietario.TextoTextBox = ""
            uxfndPropietario.Valor = 0

            myRow = Datos.SelectRegistro("up_SegmentacionTiposPropietario_Select", "@IdTipoPropietario", uxcmbTipoIntegrante.Valor)

            If myRow IsNot Nothing Then

                uxfndPropietario.Texto = myRow("Nombre")
                ' Each finder setting comes from the type's configuration row, and null columns
                ' become empty strings, so one finder control can search different owner tables.
                uxfndPropietario.NombreParametroFiltrado = Datos.IsNullOrNothing(myRow("ParametroBuscar"), "")
                uxfndPropietario.MiembroValor = Datos.IsNullOrNothing(myRow("RegistroId"), "")
                uxfndPropietario.MiembroMostrar = Datos.IsNullOrNothing(myRow("RegistroMostrar"), "")
                uxfndPropietario.ProcSelect = Datos.IsNullOrNothing(myRow("ProcedimientoSelect"), "")
                sFormulario_TipoIntegrante = Datos.IsNullOrNothing(myRow("Formulario"), "")

            Else

                ' With no configuration row, the finder gets no select procedure.
                ' sFormulario_TipoIntegrante is not changed on this path.
                uxfndPropietario.ProcSelect = String.Empty

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipoIntegrante_SelectedValueChanged]")
        End Try

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Dim myRet As Boolean

        Try

            myRet = True

            If String.IsNullOrEmpty(uxtxtDenominacion.Valor) Then
                uxErrorProvider.SetError(uxtxtDenominacion, "Por favor, introduzca un nombre.")
                myRet = False
            Else
                uxErrorProvider.SetError(uxtxtDenominacion, String.Empty)
            End If

            'Tipo de integrante
            If (uxcmbTipoIntegrante.ValorNullableOfInteger.GetValueOrDefault() > 0) = False Then
                uxErrorProvider.SetError(uxcmbTipoIntegrante, "Por favor, seleccione el tipo de integrante.")
                myRet = False
                ' This is the last check, so leaving the Try early skips only the Else branch.
                ' myRet is already False.
                Exit Try
            Else
                uxErrorProvider.SetError(uxcmbTipoIntegrante, String.Empty)
            End If

        Catch ex As Exception
            myRet = False
            Log(ex, Me)
        End Try

        Return myRet

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)

        ' Adds the current identity as an extra parameter to the main record's save.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Dim myGestorEnlaces As Datos.GestorEnlaces

        Try

            ' Builds the link manager on the local table, so only rows added, changed or deleted
            ' since loading are sent to the insert, update or delete procedures.
            myGestorEnlaces = New Datos.GestorEnlaces(myTableIntegrantes)

            myGestorEnlaces.ProcedimientoInsert = "up_Segmentacion_Propietarios_Insert"
            myGestorEnlaces.ProcedimientoUpdate = "up_Segmentacion_Propietarios_Update"
            myGestorEnlaces.ProcedimientoDelete = "up_Segmentacion_Propietarios_Delete"

            ' Maps table columns to procedure parameters. The row key is the only mapping flagged
            ' with True.
            myGestorEnlaces.Add("IdSegmentacionPropietario", "@IdSegmentacionPropietario", True)
            myGestorEnlaces.Add("IdPropietario", "@IdPropietario")
            ' Every member row is tied to this form's Id, which must already hold the
            ' segmentation's identifier when this runs.
            myGestorEnlaces.ParametrosExtra.Add("@IdSegmentacion", Id)
            myGestorEnlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            myGestorEnlaces.Actualiza()

            myGestorEnlaces = Nothing

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try

    End Sub

#End Region

#Region "Control de ventanas búsqueda"

    Private Sub uxfndPropietario_ClickBoton(sender As Object, e As EventArgs) Handles uxfndPropietario.ClickBoton

        Dim myForm As GalvaraFormBusqueda
        Dim myFormBusque20 As GalvaraFormBusqueda20
        Dim myHandle As Runtime.Remoting.ObjectHandle
        Dim myForm_Nombre As String
        Dim myForm_Assamblie As String
        Dim myUltimoPunto As Integer

        Try

            If String.IsNullOrEmpty(sFormulario_TipoIntegrante) Then
                Exit Sub
            End If

            ' Splits the stored name at its last dot. For "Modulo.BuscaForm", InStrRev returns 7,
            ' giving assembly "Modulo" and name "BuscaForm". Without any dot, Mid gets a length of
            ' -1 and throws, and the Catch below logs it.
            myUltimoPunto = InStrRev(sFormulario_TipoIntegrante, ".")

            myForm_Assamblie = Mid(sFormulario_TipoIntegrante, 1, myUltimoPunto - 1)
            myForm_Nombre = Mid(sFormulario_TipoIntegrante, myUltimoPunto + 1, sFormulario_TipoIntegrante.Length - myUltimoPunto)

            ' The full stored string is passed as the type name and the part before the last dot
            ' as the assembly name. The returned handle is unwrapped to reach the form object.
            myHandle = Activator.CreateInstance(myForm_Assamblie, sFormulario_TipoIntegrante)
            myFormBusque20 = TryCast(myHandle.Unwrap(), GalvaraFormBusqueda20)
            myForm = TryCast(myHandle.Unwrap(), GalvaraFormBusqueda)

            ' The 20 variant is preferred because AsignacionCompletada only reads selections from
            ' a GalvaraFormBusqueda20.
            uxfndPropietario.ControlEnlazado = If(myFormBusque20 IsNot Nothing, myFormBusque20, myForm)

        Catch ex As Exception
            Log(ex, Me, True, "[uxfndPropietario_ClickBoton]")
        End Try

    End Sub

    Private Sub uxfndPropietario_AsignacionCompletada(sender As Object, e As LabelBuscar.AsignacionCompletadaEventArgs) Handles uxfndPropietario.AsignacionCompletada

        Dim myForm As GalvaraFormBusqueda20
        Dim myDataRow As DataRow
        Dim myNewRow As DataRow

        Try

            ' Only a GalvaraFormBusqueda20 exposes the selected-records table, so other search
            ' forms add nothing here.
            myForm = TryCast(uxfndPropietario.ControlEnlazado, GalvaraFormBusqueda20)

            'Inserción de datos en las tablas locales
            If myForm IsNot Nothing Then

                If myForm.RegistrosSeleccionadosDataTable IsNot Nothing Then

                    ' Rows are added here only when more than one record is selected. A single
                    ' selection adds nothing in this handler.
                    If myForm.RegistrosSeleccionadosDataTable.Rows.Count > 1 Then

                        For Each myDataRow In myForm.RegistrosSeleccionadosDataTable.Rows

                            'Añade el registro, en caso de que no exista
                            If (myTableIntegrantes.Select("IdPropietario=" & myDataRow(myForm.NombreValorModoSeleccion).ToString)).Length = 0 Then

                                myNewRow = myTableIntegrantes.NewRow

                                ' Column names come from the grid columns' DataPropertyName, so
                                ' the table and grid stay bound by the same names.
                                myNewRow(uxColumnIdPropietario.DataPropertyName) = myDataRow.Item(myForm.NombreValorModoSeleccion)
                                myNewRow(uxColumnPropietario.DataPropertyName) = myDataRow.Item(myForm.NombreMostrarModoSeleccion)
                                myTableIntegrantes.Rows.Add(myNewRow)

                            End If

                        Next

                    End If

                End If

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxfndPropietario_AsignacionCompletada]")
        End Try

    End Sub

#End Region

#Region "Tratamiento de líneas"

    Private Sub uxbtnAñadir_Click(sender As Object, e As EventArgs) Handles uxbtnAñadir.Click

        Try

            ' When validation fails, the cursor is reset and no row is added. The error provider
            ' already marks the finder.
            If ValidacionLinea(TipoAccionLinea.Nuevo) = False Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            GuardarDatosLinea(TipoAccionLinea.Nuevo)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try

    End Sub

    Private Sub uxbtnEliminar_Click(sender As Object, e As EventArgs) Handles uxbtnEliminar.Click

        Dim myFilaActual As DataRow

        Try

            ' CogeRegistroActual returns Nothing when the grid has no current row. That case gets
            ' a message instead of a delete.
            myFilaActual = CogeRegistroActual(uxgrdIntegrantes)

            If myFilaActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            ' Removes the row through the grid. The removal reaches the database only when
            ' GuardarOtrosDatos runs.
            EliminarRegistro(uxgrdIntegrantes)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try

    End Sub

    Private Function ValidacionLinea(ByVal myTipoAccionLinea As TipoAccionLinea) As Boolean

        Dim myValido As Boolean

        Try

            myValido = True

            'Comprueba si se ha introducido el integrante
            If (uxfndPropietario.ValorNullableOfInteger.GetValueOrDefault() > 0) = False Then
                uxErrorProvider.SetError(uxfndPropietario, "Por favor, selecciona un integrante.")
                myValido = False
            Else
                uxErrorProvider.SetError(uxfndPropietario, String.Empty)
            End If

            If myValido Then

                ' For a new line, an owner already in the table is refused, using the same
                ' IdPropietario filter as the multi-select path.
                If myTipoAccionLinea = TipoAccionLinea.Nuevo AndAlso
                   (myTableIntegrantes.Select("IdPropietario=" & uxfndPropietario.Valor)).Length > 0 Then
                    uxErrorProvider.SetError(uxfndPropietario, "Atención, el registro ya existe.")
                    myValido = False
                ElseIf myTipoAccionLinea = TipoAccionLinea.Modificar AndAlso
                       CogeRegistroActual(uxgrdIntegrantes) Is Nothing Then
                    myValido = False
                End If

            End If

        Catch ex As Exception
            myValido = False
            Log(ex, Me, True, "[ValidacionLinea]")
        End Try

        Return myValido

    End Function

    Private Sub GuardarDatosLinea(ByVal myTipoAccionLinea As TipoAccionLinea)

        Dim myFilaActual As DataRow

        Try

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                ' A new row takes the table's schema but is not attached until the end, so a
                ' failure while filling it leaves the table unchanged.
                myFilaActual = myTableIntegrantes.NewRow()
            Else
                myFilaActual = CogeRegistroActual(uxgrdIntegrantes)
            End If

            myFilaActual.Item(uxColumnIdPropietario.DataPropertyName) = uxfndPropietario.Valor
            ' The display name comes from the finder's text box, so the grid shows what the user
            ' saw when picking.
            myFilaActual.Item(uxColumnPropietario.DataPropertyName) = uxfndPropietario.TextoTextBox

            'Si es nuevo, añade el registro en el table
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then myTableIntegrantes.Rows.Add(myFilaActual)

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try

    End Sub

#End Region

End Class
