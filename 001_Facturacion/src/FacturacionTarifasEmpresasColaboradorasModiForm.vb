' Edits a tariff for collaborating companies: a record that is either general or tied to one
' provider entity, and that covers a date range. The value of the general-tariff combo (0 means
' provider-specific) is read in three places: the overlap check, the saved parameters and whether
' the company finder is shown. New records get the current year, and the year handler turns that
' into a 1 January to 31 December range. Existing records lock their year, dates and provider.
' Validation asks the database for any other tariff in the same period before the save methods add
' their extra parameters and run the invoicing update.
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos
Imports System.Data.SqlClient
Imports System.Reflection
Imports Recursos.Comun

Public Class FacturacionTarifasEmpresasColaboradorasModiForm

#Region " Propiedades "

    ''' <summary>
    ''' Read only for new records, where it preselects the general-tariff combo as 1 (true) or 0
    ''' (false).
    ''' </summary>
    Public Property EsTarifaGeneral As Boolean = False
    ''' <summary>
    ''' When positive on a new record, it forces a provider-specific tariff and fixes the company to
    ''' this entity.
    ''' </summary>
    Public Property IdEntidadProveedor As Integer

#End Region

#Region " Post / pre iniciación "


    Public Overrides Sub PreInicializacion()

        Try

            Dim combo As ComboBox = uxcmbIvaIncluido.ComboBox

            ' The IVA-included handler hides the VAT percentage combo whenever this combo's value
            ' is DBNull.
            Recursos.Comun.ControlUX.AñadeElementoSinAsignar(combo)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try

    End Sub

    Public Overrides Sub PostInicializacion()

        Try

            ' An Id of 0 marks a new record, so defaults are seeded; otherwise the key fields are
            ' locked.
            If Me.Id = 0 Then

                ' If this changes the year control's value, its ValueChanged handler fills the
                ' start and end dates from that year.
                PonerValor(Now().Year, uxnudAño)
                PonerValor(If(EsTarifaGeneral, 1, 0), uxcmbTarifaGeneral.ComboBox)

                If IdEntidadProveedor > 0 Then


                    ' This overrides the value set just above, so a fixed provider always yields a
                    ' non-general tariff.
                    PonerValor(0, uxcmbTarifaGeneral.ComboBox)
                    uxcmbTarifaGeneral.Enabled = False


                    Dim rowProveedor As DataRow = SelectRegistro("up_cf_Entidades_Select", _
                                                                 "@IdEntidad", IdEntidadProveedor)

                    PonerValor(IdEntidadProveedor, rowProveedor("NombreComercial").ToString(), uxfndEmpresaColaboradora)
                    uxfndEmpresaColaboradora.Enabled = False

                End If

            Else

                ' Year, dates and provider define the record's period and owner, so they stay
                ' read-only once it exists.
                uxnudAño.Enabled = False
                uxpckFechaInicio.Enabled = False
                uxpckFechaFin.Enabled = False
                uxfndEmpresaColaboradora.Enabled = False

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try


    End Sub

#End Region

#Region " Validación y guardado de datos "

    ''' <summary>
    ''' Valida los datos del formulario antes de guardar un registro
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Try

            Dim valido As Boolean = True

            Dim rowExiste As DataRow
            Dim parametros As New GestorParametros

            parametros.Add("@FechaDesde", uxpckFechaInicio.Valor)
            parametros.Add("@FechaHasta", uxpckFechaFin.Valor)

            ' Excluding the record's own Id stops an edited tariff from being reported as
            ' overlapping itself.
            If Me.Id > 0 Then parametros.Add("@NotInIdsFacturacionTarifaProveedor", Me.Id)

            ' Only provider-specific tariffs send the provider, so a general tariff's overlap
            ' query is run with the dates alone.
            If uxcmbTarifaGeneral.ValorNullableOfInteger = 0 Then

                parametros.Add("@IdEntidadProveedor", uxfndEmpresaColaboradora.Valor)

            End If

            rowExiste = SelectRegistro("up_cf_FacturacionTarifasProveedores_Select", parametros)

            ' Any returned row counts as an overlap, and the error is shown beside the end date.
            If Not (rowExiste Is Nothing) Then

                uxErrorProvider.SetError(uxpckFechaFin, "Error. Ya existe una tarifa de ese tipo en el período de fechas indicado.")
                valido = False

            Else

                uxErrorProvider.SetError(uxpckFechaFin, String.Empty)

            End If

            ' If the general combo has no value, the comparison with 0 is not True, so no company
            ' is required.
            If uxcmbTarifaGeneral.ValorNullableOfInteger = 0 AndAlso _
               uxfndEmpresaColaboradora.ValorNullableOfInteger.GetValueOrDefault() = 0 Then

                uxErrorProvider.SetError(uxfndEmpresaColaboradora, "Por favor, seleccione una entidad colaboradora.")
                valido = False

            Else

                uxErrorProvider.SetError(uxfndEmpresaColaboradora, String.Empty)

            End If

            ' For example, a start of 31 December and an end of 1 January of the same year fails
            ' this check.
            If uxpckFechaInicio.Valor > uxpckFechaFin.Valor Then

                uxErrorProvider.SetError(uxpckFechaInicio, "Atención. La fecha de inicio no puede ser mayor que la de fin.")
                valido = False

            Else

                uxErrorProvider.SetError(uxpckFechaInicio, String.Empty)

            End If

            ' Every check runs even after an earlier failure, so all error markers are set or
            ' cleared in one pass.
            Return valido

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
            ' An unexpected exception is logged and treated as invalid, so nothing is saved.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Realiza la actualización del objeto 
    ''' <see cref="GestorEnlaces">GestorEnlaces</see> cargado por 
    ''' la propiedad <see cref="BotonGuardar">BotonGuardar</see> formulario.
    ''' </summary>
    ''' <param name="enlaces">objeto 
    ''' <see cref="GestorEnlaces">GestorEnlaces</see> cargado 
    ''' por la propiedad <see cref="BotonGuardar">BotonGuardar</see>.
    ''' </param>
    ''' <remarks>
    ''' Este método suele usarse para cargar en el objeto 
    ''' <see cref="GestorEnlaces">GestorEnlaces</see> los parámetros 
    ''' que se van a utilizar a la hora de ejecutar los procedimientos 
    ''' almacenados que realizan distintas operaciones sobre la base de datos.
    ''' </remarks>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)

        Try

            ' This uses the same rule as validation: the provider is sent only when the tariff is
            ' not general.
            If uxcmbTarifaGeneral.ValorNullableOfInteger = 0 Then enlaces.ParametrosExtra.Add("@IdEntidadProveedor", uxfndEmpresaColaboradora.Valor)

            ' Periodicity is always sent as monthly; the form offers no choice for it.
            enlaces.ParametrosExtra.Add("@IdTipoPeriodicidad", RecursosCF.ComunCF.Datos.TipoPeriodicidad.Mensual)
            enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatos]")
        End Try

    End Sub

    ''' <summary>
    ''' Guarda todos aquellos datos que no se guardan del modo habitual,
    ''' es decir, en pantallas diferentes o gestionados de modo externo. 
    ''' </summary>
    ''' <remarks>
    ''' Los datos se suelen guardar con el método 
    ''' <see cref="Execute">Execute</see> de la clase
    ''' <see cref="Datos">Datos</see>.
    ''' </remarks>
    Public Overrides Sub GuardarOtrosDatos()

        Try

            Dim parametros As New GestorParametros

            ' The tariff's Id and the flag set to 1 are passed so the stored procedure can update
            ' the invoicing of training contracts linked to this tariff.
            parametros.Add("@IdFacturacionTarifaEmpresaColaboradora", Me.Id)
            parametros.Add("@UpdatearFacturados", 1)
            parametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)

            Execute("up_cf_ContratosFormacion_InsertYUpdate_Facturacion", parametros)


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try

    End Sub

#End Region

#Region " Cambios en campos "

    Private Sub uxnudAño_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxnudAño.ValueChanged

        Try

            ' A year of 2025 gives a range from 1 January 2025 to 31 December 2025, so the range
            ' always covers exactly one calendar year.
            PonerValor(New DateTime(Convert.ToInt32(uxnudAño.Valor), 1, 1), uxpckFechaInicio)
            PonerValor(New DateTime(Convert.ToInt32(uxnudAño.Valor), 12, 31), uxpckFechaFin)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxnudAño_ValueChanged]")
        End Try

    End Sub

    Private Sub uxcmbTarifaGeneral_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTarifaGeneral.SelectedValueChanged

        Try

            ' The company finder is visible only when the tariff is provider-specific (value 0).
            uxfndEmpresaColaboradora.Visible = uxcmbTarifaGeneral.ValorNullableOfInteger = 0

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTarifaGeneral_SelectedValueChanged]")
        End Try

    End Sub

    Private Sub uxcmbTipoTarifa_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoTarifa.SelectedValueChanged

        Try

            ' The value 126 enables the tranche group and the year selector and locks the dates.
            ' The value 125 does the reverse, and any other value leaves the controls unchanged.
            If uxcmbTipoTarifa.ValorNullableOfInteger = 126 Then

                uxgbxPorcentaje.Enabled = False
                uxgbxTramo.Enabled = True

                uxpckFechaInicio.Enabled = False
                uxpckFechaFin.Enabled = False
                uxnudAño.Enabled = True
                uxnudAño.Visible = True

            ElseIf uxcmbTipoTarifa.ValorNullableOfInteger = 125 Then

                uxgbxPorcentaje.Enabled = True
                uxgbxTramo.Enabled = False

                uxpckFechaInicio.Enabled = True
                uxpckFechaFin.Enabled = True
                uxnudAño.Enabled = False
                uxnudAño.Visible = False

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoTarifa_SelectedValueChanged]")
        End Try

    End Sub

    Private Sub uxcmbIvaIncluido_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbIvaIncluido.SelectedValueChanged

        Try

            ' With no IVA-included choice, the percentage is hidden and cleared so that no stale
            ' value remains in it.
            If uxcmbIvaIncluido.Valor Is DBNull.Value Then

                uxcmbPorcentaje_Iva.Visible = False
                PonerValor(DBNull.Value, uxcmbPorcentaje_Iva)

            Else

                uxcmbPorcentaje_Iva.Visible = True

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbIvaIncluido_SelectedValueChanged]")
        End Try

    End Sub

#End Region

#Region " Clicks en objetos "

    Private Sub uxfndEmpresaColaboradora_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndEmpresaColaboradora.ClickBoton

        Try

            ' Builds a search form at run time from the named assembly and binds it to the finder
            ' when the finder's button is clicked.
            Dim frmModi As GalvaraFormBusqueda
            Dim formNoInstanciable As Object = Nothing
            Dim TypeFormNoInstanciable As System.Type = Nothing

            '1.- Carga la sentencia de todos los objetos a instanciar
            WindowsAPI.CogerObjetosParaInvocacion(System.Reflection.Assembly.Load("TeldaVan"), formNoInstanciable, TypeFormNoInstanciable, "EntidadesForm", Nothing)

            '2.- Indica a dónde apuntará la propiedad que gestiona la barra de herramientas de los objetos que se enlazarán
            frmModi = TryCast(formNoInstanciable, GalvaraFormBusqueda)

            'Cargando el formulario en el formulario principal
            frmModi.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia

            ' Setting these properties by reflection limits the search to provider entities
            ' defined as collaborating companies.
            TypeFormNoInstanciable.GetProperty("Tipo").SetValue(formNoInstanciable, RecursosCF.ComunCF.Datos.TipoEntidad.Proveedor, Nothing)
            TypeFormNoInstanciable.GetProperty("TipoDefinicion").SetValue(formNoInstanciable, RecursosCF.ComunCF.Datos.TipoDefinicion.EmpresaColaboradora, Nothing)

            ' Once bound, the finder takes its selected entity from this search form.
            uxfndEmpresaColaboradora.ControlEnlazado = frmModi


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndEmpresaColaboradora_ClickBoton]")
        End Try

    End Sub

#End Region

End Class
