' A search screen for material shipment orders that can be opened already limited to one training
' contract, to unsent orders, or both. Toolbar buttons carry their handlers, which act on the
' grid's current row. Three of them share the last selected row: one opens a shipment form, one
' opens a label printing form, and one produces a mail-boxes spreadsheet. The two printing and
' export actions load their classes from General.dll by reflection. When a shipment form finishes
' saving, its FinGuardado event brings control back here so the grid is refreshed for that order.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class OrdenEnvioMaterialesForm
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' Each form opened here is wired with AddHandler, so every one of them raises FinGuardado
    ''' into this screen.
    ''' </summary>
    Private WithEvents myEnvioManualesModiForm As EnviosManualesModiForm
    ''' <summary>
    ''' RealizarEnvio, Etiquetas and ExcelMailBoxes all overwrite this row. The refresh after a
    ''' shipment is saved uses the order id of the form that saved it.
    ''' </summary>
    Private myDataRowCreacionEnvio As DataRow

    ''' <summary>
    ''' Nothing for an Integer is 0, so 0 means no preset contract; PostInicializacion also needs a
    ''' non-empty code before it locks the filter.
    ''' </summary>
    Public Property IdContratoFormacion As Integer = Nothing
    Public Property CodigoContratoFormacion As String = String.Empty
    Public Property EnviadoNo As Boolean = False

    Public Overrides Sub PreInicializacion()
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each toolbar button stores its handler in Tag; the base call runs first, so any Tag it
        ' sets on these buttons is replaced here.
        uxToolStripButtonNuevo.Tag = New Eventhandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New Eventhandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New Eventhandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New Eventhandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New Eventhandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New Eventhandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New Eventhandler(AddressOf Buscar)

        uxToolStripButtonRealizarEnvio.Tag = New EventHandler(AddressOf RealizarEnvio)
        uxToolStripButtonEtiquetas.Tag = New EventHandler(AddressOf Etiquetas)
        uxToolStripButtonExcelMailBoxes.Tag = New EventHandler(AddressOf ExcelMailBoxes)
    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()

        ' The shipment filter value is reset to 0 on every start, whether or not EnviadoNo later
        ' checks it.
        uxfltEnvioMaterial.Valor = 0
        ' This filter is set before the automatic search below, so that first result is limited
        ' to unsent orders.
        If EnviadoNo Then
            uxfltEnvioMaterial.Checked = True
            PonerValor(0, uxfltEnvioMaterial.ComboBox)
        End If

        ' Both an id other than 0 and a non-empty code are required; with either missing, no
        ' filter is locked and no search runs here.
        If Not IdContratoFormacion = Nothing And Not CodigoContratoFormacion = String.Empty Then
            uxfltContratoFormacion.Checked = True
            uxfltContratoFormacion.TextoTextBox = CodigoContratoFormacion
            uxfltContratoFormacion.Valor = IdContratoFormacion
            ' The filter and its checkbox are disabled so the user cannot clear or change the
            ' preset contract, and the search that follows is limited to it.
            uxfltContratoFormacion.Enabled = False
            uxfltContratoFormacion.CheckBox.Enabled = False
            Me.Busqueda()
        End If
    End Sub

    ''' <summary>
    ''' Opens the manual shipment form for the current order, but only after checking the stored
    ''' Enviado flag.
    ''' </summary>
    Private Sub RealizarEnvio(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            myDataRowCreacionEnvio = CogeRegistroActual(uxgrd)
            If myDataRowCreacionEnvio Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Realizar envío")
                Exit Sub
            End If
            ' The order is read again from the database by its id, so the sent check uses the
            ' stored state and not a possibly stale grid row.
            Dim DT As DataTable = Datos.Select(Me.ProcSelect, Me.NombreIdRegistro, myDataRowCreacionEnvio("IdContratoFormacionOrdenEnvioMaterial"))

            If DT Is Nothing OrElse DT.Rows.Count <= 0 Then Exit Sub

            ' A null Enviado counts as 0, that is not sent; only a value of 1 blocks a new
            ' shipment.
            If Datos.IsNullOrNothing(DT.Rows(0)("Enviado"), 0) = 1 Then
                MsgBox("La orden de envío ya se ha enviado", MsgBoxStyle.Information, "Realizar envío")
                Exit Sub
            End If
            myEnvioManualesModiForm = New EnviosManualesModiForm()
            ' The handler is added to each new form, and the form opens modeless inside the main
            ' MDI window, so the refresh comes later through FinGuardado.
            AddHandler myEnvioManualesModiForm.FinGuardado, AddressOf myEnvioManualesModiForm_FinGuardado
            With myEnvioManualesModiForm
                .IdContratoFormacionOrdenEnvioMaterial = Datos.IsNullOrNothing(myDataRowCreacionEnvio("IdContratoFormacionOrdenEnvioMaterial"), 0)
                .IdContratoFormacion = Datos.IsNullOrNothing(myDataRowCreacionEnvio("IdContratoFormacion"), 0)
                .CodigoContrato = Datos.IsNullOrNothing(myDataRowCreacionEnvio("IdContratoFormacion"), String.Empty)
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a report printing form by reflection and feeds it the selected grid rows plus this
    ''' screen's report settings.
    ''' </summary>
    Private Sub Etiquetas(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim info As Object = Nothing
            Dim informes As Object = Nothing
            Dim tipoInfo As Type = Nothing
            Dim tipoInformes As Type = Nothing
            Dim DT As DataTable

            myDataRowCreacionEnvio = CogeRegistroActual(uxgrd)
            If myDataRowCreacionEnvio Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Etiquetas")
                Exit Sub
            End If
            DT = CogeDataTableRegistrosSeleccionados(myDataGridView)

            ' With no selection, an empty table is built with a column per grid DataPropertyName,
            ' so the print form still gets the grid's schema.
            If DT Is Nothing Then
                DT = New DataTable
                For i As Integer = 0 To myDataGridView.ColumnCount - 1
                    DT.Columns.Add(myDataGridView.Columns(i).DataPropertyName)
                Next
            End If

            ' Both types come from General.dll at run time; GetProperty returns Nothing for a
            ' missing property name, so a renamed property surfaces as an exception that the Catch
            ' logs.
            InstanciarObjetoSinReferencia(info, tipoInfo, GLOBAL_Ruta & "\General.dll", "InformesImpresion2Form")
            InstanciarObjetoSinReferencia(informes, tipoInformes, GLOBAL_Ruta & "\General.dll", "ImpresionInformes")

            tipoInformes.GetProperty("FormularioBusqueda").SetValue(informes, Me, Nothing)
            tipoInformes.GetProperty("IdOrigenImpresion").SetValue(informes, 196, Nothing)
            tipoInformes.GetProperty("DataTableElementosOrigen").SetValue(informes, DT, Nothing)
            tipoInformes.GetProperty("CampoValorId").SetValue(informes, Me.NombreIdRegistro, Nothing)

            tipoInformes.GetProperty("ConcatenarCampoValorId").SetValue(informes, myInformacionInformes.ConcatenarCampoValorId, Nothing)

            ' IdSociedad is set only when this screen has a company filter; otherwise it keeps the
            ' default of the ImpresionInformes object.
            If Not myInformacionInformes.FiltroComboSociedad Is Nothing Then
                tipoInformes.GetProperty("IdSociedad").SetValue(informes, myInformacionInformes.FiltroComboSociedad.Valor, Nothing)
            End If

            tipoInformes.GetProperty("IdTipoPropietario").SetValue(informes, myInformacionArchivos.IdTipoPropietario, Nothing)
            tipoInformes.GetProperty("IdTipoPropietarioRegistroAvisos").SetValue(informes, myInformacionAvisos.IdTipoPropietario, Nothing)
            tipoInformes.GetProperty("CampoValorEmail").SetValue(informes, myInformacionInformes.CampoEmail, Nothing)
            tipoInformes.GetProperty("CampoIdentificador").SetValue(informes, myInformacionInformes.CampoIdentificador, Nothing)
            tipoInformes.GetProperty("DataSet").SetValue(informes, Me.CargarDataSetInformes(), Nothing)

            tipoInfo.GetProperty("MostrarOpcionesInformesPersonalizados").SetValue(info, myInformacionInformes.MostrarOpcionesInformesPersonalizados, Nothing)
            tipoInfo.GetProperty("DataGridView").SetValue(info, myDataGridView, Nothing)
            ' The configured ImpresionInformes object is handed to the form before it is shown, so
            ' the form opens with all settings in place.
            tipoInfo.GetProperty("ImpresionInformes").SetValue(info, informes, Nothing)

            Me.myImpresionInformes2Form = info

            myImpresionInformes2Form.MdiParent = GLOBAL_FormularioPrincipalInstancia

            myImpresionInformes2Form.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Passes a list of order ids to the ExcelMailBoxes method in General.dll.
    ''' </summary>
    Private Sub ExcelMailBoxes(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Fun As Object = Nothing
        Dim tipoFun As Type = Nothing
        Dim ordenEnvioMateriales As String
        Try
            myDataRowCreacionEnvio = CogeRegistroActual(uxgrd)
            ' The current row only guards against an empty grid; the ids passed on come from the
            ' whole order-id column.
            If myDataRowCreacionEnvio Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Excel mail boxes")
                Exit Sub
            End If

            ' The ids are joined into a single string with "," as separator, and that string is
            ' the only argument passed.
            ordenEnvioMateriales = CreaListaEnteros(uxgrd, uxColumnIdContratoFormacionOrdenEnvioMaterial.DataPropertyName, ",")
            InstanciarObjetoSinReferencia(Fun, tipoFun, GLOBAL_Ruta & "\General.dll", "FuncionesExternas")
            Dim strDll As String = GLOBAL_Ruta & "\General.dll"
            Dim obj As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(strDll)
            WindowsAPI.CogerObjetosParaInvocacion(obj, Nothing, tipoFun, "ExcelMailBoxes", Nothing)
            Dim myArgs(0) As Object
            myArgs(0) = ordenEnvioMateriales
            ' Invoke is called with Nothing as the target, so ExcelMailBoxes must be a Shared
            ' method.
            tipoFun.GetMethod("ExcelMailBoxes").Invoke(Nothing, myArgs)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The same modify form type is returned for every action, and it is given this screen's
    ''' contract context.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        Dim myFormularioModi As New OrdenEnvioMaterialesModiForm
        myFormularioModi.IdContratoFormacion = Me.IdContratoFormacion
        myFormularioModi.CodigoContratoFormacion = Me.CodigoContratoFormacion
        Return myFormularioModi
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    ''' <summary>
    ''' Returns True when there is no current row, so deletion is blocked only when a row exists and
    ''' the lookup finds records.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim Row As DataRow
        Dim DT As DataTable
        Row = CogeRegistroActual(uxgrd)
        If Not Row Is Nothing Then
            ' The lookup uses the row's contract id, not its order id, so any result for that
            ' contract blocks deletion of this order.
            DT = Datos.Select("up_cf_EnviosManuales_Select", "@IdContratoFormacion", Row("IdContratoFormacion"))
            If Not DT Is Nothing AndAlso DT.Rows.Count > 0 Then
                MsgBox("No se puede eliminar esta Orden de envío,antes debe eliminar el envío de material.", MsgBoxStyle.Information, Nothing)
                Return False
            End If
        End If
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

    Private Sub uxfltContratoFormacion_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltContratoFormacion.ClickBoton
        ' A new contracts search form is created on every click and linked as the filter's lookup
        ' control.
        uxfltContratoFormacion.ControlEnlazado = New TeldaVan.ContratosFormacionForm
    End Sub

    Private Sub myEnvioManualesModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The sender is cast to EnviosManualesModiForm, so this handler fits only forms of
            ' that type; a failed cast or refresh is logged.
            ActualizaGrid(CType(sender, EnviosManualesModiForm).IdContratoFormacionOrdenEnvioMaterial)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
