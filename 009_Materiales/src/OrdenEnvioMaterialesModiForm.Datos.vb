' Loads, checks and saves an edit form for a training contract's material shipping order.
' PostInicializacion fills three grids from stored procedures keyed by the form's Id, presets or
' locks the contract picker, and sets whether the address group is editable. ValidarDatos requires
' a contract. GuardarDatos adds extra parameters to the main save, then GuardarOtrosDatos writes
' the shipping-type and manual-line tables that were loaded earlier. The loading code and
' GuardarDatos use the same test: an empty or 0 address type means a hand-entered address.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun
Imports Recursos.LabelCombo
Partial Public Class OrdenEnvioMaterialesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Propiedades principales "


    ''' <summary>
    ''' Set by the caller together with CodigoContratoFormacion. PostInicializacion presets and
    ''' locks the contract picker only when both are set.
    ''' </summary>
    Private _IdContratoFormacion As Integer
    Property IdContratoFormacion() As Integer
        Get
            Return _IdContratoFormacion
        End Get
        Set(ByVal value As Integer)
            _IdContratoFormacion = value
        End Set
    End Property

    Private _CodigoContratoFormacion As String
    Public Property CodigoContratoFormacion() As String
        Get
            Return _CodigoContratoFormacion
        End Get
        Set(ByVal value As String)
            _CodigoContratoFormacion = value
        End Set
    End Property

#End Region
#Region " Carga Datos y Controles "

    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable()
    End Function
    Public Overrides Sub CargarControles()
    End Sub
    Public Overrides Sub PostInicializacion()

        ' The tables are kept in fields so that GuardarOtrosDatos saves the rows edited in the
        ' shipping-type and manuals grids.
        myDataTableTiposEnvio = Datos.Select("up_cf_ContratosFormacionOrdenEnvioMateriales_TiposEnvios_Select", "@IdContratoFormacionOrdenEnvioMaterial", Id)
        ControlUX.CargaGrid(myDataTableTiposEnvio, uxgrdTiposEnvio)

        myDataTableMateriales = Datos.Select("up_cf_EnviosManualesLineas_Select", "@IdContratoFormacionOrdenEnvioMaterial", Id)
        ControlUX.CargaGrid(myDataTableMateriales, uxgrdMateriales)

        myDataTableOrdenEnvioManuales = Datos.Select("up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Select", "@IdContratoFormacionOrdenEnvioMaterial", Id)
        ControlUX.CargaGrid(myDataTableOrdenEnvioManuales, uxgrdManuales)

        ' An Integer compared with Nothing tests for 0, and a Nothing string equals String.Empty
        ' in VB. So id 5 with an empty code leaves the picker editable.
        If Not IdContratoFormacion = Nothing AndAlso Not CodigoContratoFormacion = String.Empty Then
            ControlUX.PonerValor(IdContratoFormacion, CodigoContratoFormacion, uxfndContratoFormacion)
            uxfndContratoFormacion.Enabled = False
        End If

        ''Cargar contrato
        If TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.ModificarRegistroEnlazado Then
            ' In linked-record mode the contract row is read with the picker's current value, and
            ' a missing value is read as 0.
            myDataTableContrato = Datos.Select("up_cf_ContratosFormacion_Select", "@IdContratoFormacion", CInt(Datos.IsNullOrNothing(uxfndContratoFormacion.Valor, 0)))
            uxfndContratoFormacion.Enabled = False
        End If
        ' Renames the first row of the address-type combo's DataTable. The combo must already be
        ' bound to a DataTable with at least one row, or this line throws.
        DirectCast(uxcmbTipoDireccionEnvio.ComboBox.DataSource, DataTable).Rows(0).Item("Nombre") = "Otra"
        bCargandoFormulario = False

        ' A null or 0 address type enables the address group. Any other type disables it.
        If CInt(Datos.IsNullOrNothing(uxcmbTipoDireccionEnvio.Valor, 0)) = 0 Then
            uxgbxDireccionEnvio.Enabled = True
        Else
            uxgbxDireccionEnvio.Enabled = False
        End If


    End Sub

#End Region
#Region " Validacion de Datos "

    Public Overrides Function ValidarDatos() As Boolean

        Try
            ValidarDatos = True
            'Contrato de formación obligatorio
            If CInt(Datos.IsNullOrNothing(uxfndContratoFormacion.Valor, 0)) = 0 Then
                Me.uxErrorProvider.SetError(uxfndContratoFormacion, "Por favor, introduzca un nombre.")
                ValidarDatos = False
                Exit Function
            Else
                Me.uxErrorProvider.SetError(uxfndContratoFormacion, String.Empty)
            End If
        Catch ex As Exception
            ' Any exception is logged against this form and counts as a failed validation.
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try

    End Function

#End Region
#Region " Guardar Datos "

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        If CInt(Datos.IsNullOrNothing(uxcmbTipoDireccionEnvio.Valor, 0)) = 0 Then
            ' The country is sent as the combo's displayed text, not its value, and only when no
            ' address type is chosen.
            enlaces.ParametrosExtra.Add("@PaisEnvio", uxcmbPais.ComboBox.Text)
        End If
    End Sub
    Public Overrides Sub GuardarOtrosDatos()

        ''DETALLES

        Dim enlaces As New Comun.Datos.GestorEnlaces
        ' Shipping types are given only delete and insert procedures. The manual lines below also
        ' get an update procedure.
        With enlaces
            .ProcedimientoDelete = "up_cf_ContratosFormacionOrdenEnvioMateriales_TiposEnvios_Delete"
            .ProcedimientoInsert = "up_cf_ContratosFormacionOrdenEnvioMateriales_TiposEnvios_Insert"
            .DataSource = myDataTableTiposEnvio
            .Add("IdContratoformacionOrdenEnvioMaterialTipoEnvio", "@IdContratoformacionOrdenEnvioMaterialTipoEnvio", True)
            .Add("IdTipoEnvio", "@IdTipoEnvio")
            ' Each detail row is linked to the parent order through Id and stamped with the
            ' current identity.
            .ParametrosExtra.Add("@IdContratoFormacionOrdenEnvioMaterial", Id)
            .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            .Actualiza()
        End With

        ''MANUALES

        enlaces = New Comun.Datos.GestorEnlaces
        With enlaces
            .ProcedimientoInsert = "up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Insert"
            .ProcedimientoUpdate = "up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Update"
            .ProcedimientoDelete = "up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Delete"
            .DataSource = myDataTableOrdenEnvioManuales
            .Add("IdContratoFormacionOrdenEnvioMaterialesLinea", "@IdContratoFormacionOrdenEnvioMaterialesLinea", True)
            .Add("IdManual", "@IdManual")
            .Add("Cantidad", "@Cantidad")
            .ParametrosExtra.Add("@IdContratoFormacionOrdenEnvioMaterial", Id)
            .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            .Actualiza()
        End With

    End Sub

#End Region


End Class
