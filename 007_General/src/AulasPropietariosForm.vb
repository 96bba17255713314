' A search form, built on GalvaraFormBusqueda20, that lists aula records and can be opened already
' filtered by owner type, owner id or owner CIF through its three public properties.
' PostInicializacion reads those properties and then locks the matching filters. It runs the
' search itself only when an owner id was given. Choosing an owner type loads a database row that
' sets up the owner filter's lookup procedure, columns and selection form, and the owner filter's
' button opens that selection form. The extra toolbar actions open forms whose type names come
' from configuration, created by reflection and passed an id from the selected grid row.
Option Explicit On
Option Strict On

Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.WindowsAPI

Public Class AulasPropietariosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Variables"
    ''' <summary>
    ''' Selection form for the owner filter, as "Assembly.Class" or a bare class name. Only
    ''' uxfltTipoPropietario_SelectedValueChanged sets it, and it is emptied when the chosen type
    ''' has no configuration row. When it is empty, uxfltPropietario_ClickBoton does nothing.
    ''' </summary>
    Private sFormulario As String
    ''' <summary>
    ''' Configuration instance shared with AulasForm. Its keys FormularioPlanificacion,
    ''' FormularioContratosAlquilerAulas and FormularioEspecialidades decide both whether the
    ''' matching buttons stay and which form each button opens.
    ''' </summary>
    Private myConfig As AulasForm.Config = AulasForm.Config.instance

#End Region

#Region " Propiedades"
    ''' <summary>
    ''' These three values must be set before the form initialises, because PostInicializacion reads
    ''' them once. A non-empty CIF_Propietario takes the CIF branch, and in that branch
    ''' IdTipoPropietario is not applied to the type filter. CogeFormularioAccion passes all three
    ''' on to the edit form.
    ''' </summary>
    Public Property IdTipoPropietario As Integer
    Public Property IdPropietario As Integer
    Public Property CIF_Propietario As String

#End Region

#Region " Acciones"
    ''' <summary>
    ''' Each toolbar button stores its handler in its Tag. The base call runs first, so any Tag the
    ''' base sets on these same buttons is replaced here.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)
        'Otras acciones:
        uxToolStripButtonOcupacion.Tag = New System.EventHandler(AddressOf Ocupacion)
        ' PostInicializacion removes the Ocupacion, ContratosAlquiler and Especialidades buttons
        ' when their configuration key is empty. The OtrasOcupaciones button is never removed.
        uxToolStripButtonOtrasOcupaciones.Tag = New System.EventHandler(AddressOf OtrasOcupaciones)
        uxToolStripButtonContratosAlquiler.Tag = New System.EventHandler(AddressOf ContratosAlquiler)
        uxToolStripButtonEspecialidades.Tag = New System.EventHandler(AddressOf Especialidades)
    End Sub
#End Region

#Region " Manejadores de eventos"
    ''' <summary>
    ''' Failures here are logged and not rethrown, so the form still opens with whatever filter
    ''' state was reached before the error.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            'Oculto los botones que sean necesarios
            If String.IsNullOrEmpty(Me.myConfig.getValue("FormularioPlanificacion").ToString) Then _
                EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonOcupacion)
            If String.IsNullOrEmpty(Me.myConfig.getValue("FormularioContratosAlquilerAulas").ToString) Then _
                EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonContratosAlquiler)
            If String.IsNullOrEmpty(Me.myConfig.getValue("FormularioEspecialidades").ToString) Then _
                EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonEspecialidades)

            'Propietarios...
            If Not String.IsNullOrEmpty(Me.CIF_Propietario) Then
                'Filtro con el CIF del propietario que nos han mandado
                uxfltTipoPropietario.Checked = True
                ' In the CIF branch the lookup-style owner filter is hidden and the combo below is
                ' used instead, so an owner is picked from the owners that match the document.
                uxfltTipoPropietario.Enabled = False
                uxfltPropietario.Visible = False

                ' The CIF filter is checked, locked and filled with the given CIF, so the user
                ' cannot search outside that document.
                uxfltCIF_Propietario.Checked = True
                uxfltCIF_Propietario.Enabled = False
                PonerValor(Me.CIF_Propietario, uxfltCIF_Propietario.TextBox)
                ' The @Documento parameter must be added before CargaDatosAhora so the combo loads
                ' only the rows for this CIF.
                uxfltPropietario_Combo.ParametrosSelect.Parametros.Add("@Documento", Me.CIF_Propietario)
                uxfltPropietario_Combo.CargaDatosAhora()
                uxfltPropietario_Combo.Checked = True

            Else
                ' Without a CIF, the combo is hidden and the lookup filter configured by the type
                ' filter's handlers is used.
                uxfltPropietario_Combo.Visible = False

                If Me.IdTipoPropietario > 0 Then
                    Me.uxfltTipoPropietario.Checked = True
                    ' The type filter is checked before its value is set. Its CheckedChanged
                    ' handler enables the owner filter and unchecks it, so the owner block below
                    ' has to come after this one.
                    Me.uxfltTipoPropietario.Valor = Me.IdTipoPropietario
                    Me.uxfltTipoPropietario.Enabled = False
                End If

                If Me.IdPropietario > 0 Then
                    Me.uxfltPropietario.Checked = True
                    ' The owner row is fetched only to show its display text. If no row is found,
                    ' the id is still set and the text stays as it was.
                    Dim dtRegistro As System.Data.DataRow = SelectRegistro(Me.uxfltPropietario.ProcSelect, Me.uxfltPropietario.MiembroValor, Me.IdPropietario)
                    If dtRegistro IsNot Nothing Then
                        Me.uxfltPropietario.TextoTextBox = CType(dtRegistro(Me.uxfltPropietario.MiembroMostrar), String)
                    End If
                    Me.uxfltPropietario.Valor = Me.IdPropietario
                    Me.uxfltPropietario.Enabled = False
                End If
            End If
            '...hasta aquí para los propietarios


            If Me.IdPropietario > 0 Then
                Me.Busqueda()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub ModiForm_FinGuardado_Modi(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ActualizaGridVariosRegistros(uxgrd, Me.ProcSelect, Me.NombreIdRegistro, _
                                         "@IdAula", CStr(CType(sender, AulasModiForm).Id))
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub Ocupacion(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' With no row selected, ID stays 0 and the configured form is still opened with IdAula
            ' = 0.
            Dim ID As Integer = 0
            Dim dtRegistro As System.Data.DataRow = CogeRegistroActual(uxgrd)
            If Not dtRegistro Is Nothing Then
                ID = CInt(dtRegistro.Item(Me.uxColumnIdAula.DataPropertyName))
            End If

            If Not String.IsNullOrEmpty(Me.myConfig.getValue("FormularioPlanificacion").ToString) Then
                Dim sFormularioAbrir As String = Me.myConfig.getValue("FormularioPlanificacion").ToString
                Dim myObject As Object = Nothing
                Dim myType As Type = Nothing
                Dim myAssembly As System.Reflection.Assembly
                ' The assembly name is the text before the last dot. For "Ens.Sub.Form", i = 8 and
                ' Mid(…, 1, 7) gives "Ens.Sub". With no dot, the entry assembly is searched. The
                ' full configured string, not just the class part, is passed on as the type name.
                Dim i As Integer = InStrRev(sFormularioAbrir, ".")
                If i > 0 Then
                    myAssembly = System.Reflection.Assembly.Load(Mid(sFormularioAbrir, 1, i - 1))
                Else
                    myAssembly = System.Reflection.Assembly.GetEntryAssembly
                End If
                Call CogerObjetosParaInvocacion(myAssembly, myObject, myType, sFormularioAbrir, Nothing)

                Dim formulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                Dim formulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                ' IdAula is assigned by reflection before Show, so the opened form has the id when
                ' it loads. If the target type has no IdAula property, GetProperty returns
                ' Nothing, and the resulting exception is caught and logged.
                myType.GetProperty("IdAula").SetValue(myObject, ID, Nothing)

                ' GalvaraFormBusqueda20 is tried first. If the object is neither type, nothing is
                ' shown.
                If formulario20 IsNot Nothing Then
                    formulario20.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    formulario20.Show()
                ElseIf formulario IsNot Nothing Then
                    formulario.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    formulario.Show()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[Ocupacion]")
        End Try
    End Sub

    Private Sub OtrasOcupaciones(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Abro como MDI
            Dim dtAula As System.Data.DataRow = CogeRegistroActual(uxgrd)
            ' Unlike the other actions, this one refuses to open without a selected aula.
            If dtAula Is Nothing Then
                MsgBox("Atención. Seleccione un registro de aula.", MsgBoxStyle.Information, "Otras ocupaciones de aulas")
                Exit Sub
            End If
            Dim fAulasOtrasOcupaciones As New AulasOtrasOcupacionesForm
            ' The id is read from the literal "IdAula" column, not through
            ' uxColumnIdAula.DataPropertyName as in the other actions.
            fAulasOtrasOcupaciones.IdAula = CInt(dtAula.Item("IdAula"))
            fAulasOtrasOcupaciones.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            fAulasOtrasOcupaciones.Show()
            ' Clearing the local variable only drops this reference. The form stays open as an MDI
            ' child of the main form.
            fAulasOtrasOcupaciones = Nothing
        Catch ex As Exception
            Log(ex, Me, True, "[OtrasOcupaciones]")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as Ocupacion, using the FormularioContratosAlquilerAulas key and
    ''' passing the selected row's IdAula, or 0 when no row is selected.
    ''' </summary>
    Private Sub ContratosAlquiler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ID As Integer = 0
            Dim dtRegistro As System.Data.DataRow = CogeRegistroActual(uxgrd)
            If Not dtRegistro Is Nothing Then
                ID = CInt(dtRegistro.Item(Me.uxColumnIdAula.DataPropertyName))
            End If

            If Not String.IsNullOrEmpty(Me.myConfig.getValue("FormularioContratosAlquilerAulas").ToString) Then
                Dim sFormularioAbrir As String = Me.myConfig.getValue("FormularioContratosAlquilerAulas").ToString
                Dim myObject As Object = Nothing
                Dim myType As Type = Nothing
                Dim myAssembly As System.Reflection.Assembly
                Dim i As Integer = InStrRev(sFormularioAbrir, ".")
                If i > 0 Then
                    myAssembly = System.Reflection.Assembly.Load(Mid(sFormularioAbrir, 1, i - 1))
                Else
                    myAssembly = System.Reflection.Assembly.GetEntryAssembly
                End If
                Call CogerObjetosParaInvocacion(myAssembly, myObject, myType, sFormularioAbrir, Nothing)

                Dim formulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                Dim formulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                myType.GetProperty("IdAula").SetValue(myObject, ID, Nothing)

                If formulario20 IsNot Nothing Then
                    formulario20.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    formulario20.Show()
                ElseIf formulario IsNot Nothing Then
                    formulario.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    formulario.Show()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[ContratosAlquiler]")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as Ocupacion, but it reads the IdAulaPropietario column and sets an
    ''' IdAulaPropietario property on the opened form.
    ''' </summary>
    Private Sub Especialidades(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ID As Integer = 0
            Dim dtRegistro As System.Data.DataRow = CogeRegistroActual(uxgrd)
            If Not dtRegistro Is Nothing Then
                ID = CInt(dtRegistro.Item(Me.uxColumnIdAulaPropietario.DataPropertyName))
            End If

            If Not String.IsNullOrEmpty(Me.myConfig.getValue("FormularioEspecialidades").ToString) Then
                Dim sFormularioAbrir As String = Me.myConfig.getValue("FormularioEspecialidades").ToString
                Dim myObject As Object = Nothing
                Dim myType As Type = Nothing
                Dim myAssembly As System.Reflection.Assembly
                Dim i As Integer = InStrRev(sFormularioAbrir, ".")
                If i > 0 Then
                    myAssembly = System.Reflection.Assembly.Load(Mid(sFormularioAbrir, 1, i - 1))
                Else
                    myAssembly = System.Reflection.Assembly.GetEntryAssembly
                End If
                Call CogerObjetosParaInvocacion(myAssembly, myObject, myType, sFormularioAbrir, Nothing)

                Dim formulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                Dim formulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                myType.GetProperty("IdAulaPropietario").SetValue(myObject, ID, Nothing)

                If formulario20 IsNot Nothing Then
                    formulario20.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    formulario20.Show()
                ElseIf formulario IsNot Nothing Then
                    formulario.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    formulario.Show()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[Especialidades]")
        End Try
    End Sub

    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        With uxfltPropietario
            ' The owner filter is usable only while the type filter is checked. It is unchecked on
            ' every toggle, so an owner chosen under one type is not kept for another.
            .Enabled = Me.uxfltTipoPropietario.Checked
            .Checked = False
        End With
    End Sub
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            ' The previous owner is cleared before the new type's settings are loaded, so a stale
            ' id cannot be searched under a different lookup.
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0
            ' The type's configuration row supplies the owner filter's search parameter, its value
            ' and display columns, its select procedure and the selection form stored in
            ' sFormulario.
            Dim dtRegistro As DataRow = SelectRegistro("up_au_AulasTiposPropietario_Select", "@IdTipoPropietario", Me.uxfltTipoPropietario.Valor)
            If dtRegistro IsNot Nothing Then
                uxfltPropietario.NombreParametroFiltrado = CType(dtRegistro("ParametroBuscar"), String)
                uxfltPropietario.MiembroValor = CType(dtRegistro("RegistroId"), String)
                uxfltPropietario.MiembroMostrar = CType(dtRegistro("RegistroMostrar"), String)
                uxfltPropietario.ProcSelect = CType(dtRegistro("ProcedimientoSelect"), String)
                Me.sFormulario = CType(dtRegistro("Formulario"), String)
            Else
                ' With no configuration row, the select procedure and the selection form are
                ' emptied, so the owner button does nothing until a configured type is chosen.
                uxfltPropietario.ProcSelect = String.Empty
                Me.sFormulario = String.Empty
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        Try
            If CType(IsNullOrNothing(sFormulario, ""), String) <> "" Then
                Dim myObject As Object = Nothing
                Dim myType As Type = Nothing

                Dim i As Integer
                Dim sEnsamblado As String
                Dim sClase As String

                ' Unlike the config-driven actions, this handler passes only the class part. For
                ' "Ens.Sub.Form", i = 8, the assembly is "Ens.Sub" and Mid(…, 9, 4) gives the
                ' class "Form".
                i = InStrRev(sFormulario, ".")
                If i > 0 Then
                    sEnsamblado = Mid(sFormulario, 1, i - 1)
                    sClase = Mid(sFormulario, i + 1, sFormulario.Length - i)
                    Call CogerObjetosParaInvocacion(System.Reflection.Assembly.Load(sEnsamblado), myObject, myType, sClase)
                Else
                    sClase = sFormulario
                    Call CogerObjetosParaInvocacion(System.Reflection.Assembly.GetEntryAssembly, myObject, myType, sClase)
                End If

                Dim formulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                Dim formulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(myObject, Recursos.Comun.ControlUX.GalvaraFormBusqueda)

                ' The selection form is shown modally. Once it closes, its selected name and id
                ' are copied into the owner filter, and then it is disposed because ShowDialog
                ' does not dispose it. The else branch assumes the object is the older
                ' GalvaraFormBusqueda type.
                If formulario20 IsNot Nothing Then
                    formulario20.ModoSeleccion = True
                    formulario20.ShowDialog()
                    uxfltPropietario.TextoTextBox = formulario20.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = formulario20.IdRegistroSeleccionado
                    formulario20.Dispose()
                Else
                    formulario.ModoSeleccion = True
                    formulario.ShowDialog()
                    uxfltPropietario.TextoTextBox = formulario.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = formulario.IdRegistroSeleccionado
                    formulario.Dispose()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxfltPropietario_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' Every standard action gets a new AulasModiForm, shown as an MDI child of the main form. It
    ''' inherits this form's owner type, owner id and CIF, so the record it edits stays within the
    ''' same owner context.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim modiForm As New AulasModiForm
        modiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
        modiForm.IdTipoPropietario = Me.IdTipoPropietario
        modiForm.IdPropietario = Me.IdPropietario
        modiForm.CIF_Propietario = Me.CIF_Propietario
        Return modiForm
    End Function
#End Region


End Class
