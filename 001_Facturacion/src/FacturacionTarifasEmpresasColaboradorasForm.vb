Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports System.Reflection
Imports System.Data.SqlClient
Imports RecursosCF.ComunCF.Datos

Public Class FacturacionTarifasEmpresasColaboradorasForm


#Region "Propiedades"
    ''' <summary>
    ''' Identificador de entidad proveedor para filtrar las tarifas
    ''' </summary>
    Public Property IdEntidadProveedor() As Integer

#End Region

#Region "Manejadores de eventos Inferfaz de Usuario"

    Public Overrides Sub PostInicializacion()

        Try

            'Calculando el año actual para que filtre por ese año por defecto
            PonerValor(Today.Year, uxfltAño.NumericUpDown)

            'Poniendo por defecto el tipo de entidad
            If IdEntidadProveedor > 0 Then
                ' Opening for one company fixes the company filter to it and locks it, so the user
                ' cannot widen the search.
                uxfltEmpresaColaboradora.Checked = True
                uxfltEmpresaColaboradora.Enabled = False

                'Recuperamos el nombre de la empresa y se lo ponemos al txt del filtro
                Dim oDR As DataRow = SelectRegistro("up_cf_Entidades_Select", "@IdEntidad", IdEntidadProveedor)
                ' The shown text comes from NombreComercial and the value from the id, matching
                ' the filter's MiembroMostrar and MiembroValor.
                uxfltEmpresaColaboradora.TextoTextBox = oDR.Item("NombreComercial").ToString
                uxfltEmpresaColaboradora.Valor = IdEntidadProveedor
            End If

            If IdEntidadProveedor > 0 Then
                ' The search runs on its own only when opened for one company; otherwise the user
                ' starts it.
                Buscar(Nothing, Nothing)
            End If


        Catch ex As Exception
            ' Errors are logged and not rethrown, so the form still opens.
            ControlErrores.Log(ex, Me)
        End Try


    End Sub

    'Manejadores de botones de barra de herramientas 
    Public Overrides Sub EstablecerManejadoresAcciones()

        ' Runs before the Tag assignments below, so these handlers win if the base sets the same
        ' Tags.
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

    ''' <summary>
    ''' Cogemos el formulario de modificación de la tabla correspondiente que se use en la vista
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim oFrm As New FacturacionTarifasEmpresasColaboradorasModiForm
        'Estableciendo que se trata de una tarifa por colaborador
        oFrm.EsTarifaGeneral = False
        ' Passes zero when the screen was not opened for a single company.
        oFrm.IdEntidadProveedor = IdEntidadProveedor
        Return oFrm

    End Function

#End Region

    ''' <summary>
    ''' Lanza la busqueda de empresas colaboradoras
    ''' </summary>
    Private Sub uxfltEmpresaColaboradora_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltEmpresaColaboradora.ClickBoton
        Try

            Dim oForm As Object
            Dim oTipo As Type

            oForm = Nothing
            oTipo = Nothing


            ' Fills oForm and oTipo by reference, so its properties are set through reflection
            ' below.
            CogerObjetosParaInvocacion(Assembly.Load("TeldaVan"), oForm, oTipo, "EntidadesForm", Nothing)

            Dim oFrm As GalvaraFormBusqueda = TryCast(oForm, GalvaraFormBusqueda)

            oFrm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            oTipo.GetProperty("Tipo").SetValue(oForm, TipoEntidad.Empresas_Colaboradoras, Nothing)
            oTipo.GetProperty("TipoDefinicion").SetValue(oForm, TipoDefinicion.FacturacionTarifasEmpresasColaboradoras, Nothing)

            Me.uxfltEmpresaColaboradora.ControlEnlazado = oFrm

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltEmpresaColaboradora_ClickBoton]")
        End Try
    End Sub

End Class
