' Assigns one marker, and optionally one of its values, to a set of owner records handed in by the
' caller. The caller sets the marker type, owner type, optional preselected marker, owners table
' and icon name. PostInicializacion then fills the marker combo filtered by marker type and owner
' type. Choosing a marker reloads the value combo, and choosing a value shows its colour in a
' preview box. ValidarDatos requires a marker and a Yes confirmation, and GuardarOtrosDatos sends
' all owner IDs in one stored procedure call.
Imports Recursos
Imports Recursos.Comun

Public Class MarcadoresAsignacionForm

#Region " Propiedades heredadas "

    Private _IdTipoMarcador As Integer
    Public Property IdTipoMarcador() As Integer
        Get
            Return _IdTipoMarcador
        End Get
        Set(ByVal value As Integer)
            _IdTipoMarcador = value
        End Set
    End Property

    Private _IdMarcador As Integer
    Public Property IdMarcador() As Integer
        Get
            Return _IdMarcador
        End Get
        Set(ByVal value As Integer)
            _IdMarcador = value
        End Set
    End Property

    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Owner rows to be marked; at save time IDs are read from the column whose name the owner type
    ''' record gives in CampoID.
    ''' </summary>
    Private _DataTablePropietarios As DataTable
    Public Property DataTablePropietarios() As DataTable
        Get
            Return _DataTablePropietarios
        End Get
        Set(ByVal value As DataTable)
            _DataTablePropietarios = value
        End Set
    End Property

    Private _NombreIconoFormulario As String
    Public Property NombreIconoFormulario() As String
        Get
            Return _NombreIconoFormulario
        End Get
        Set(ByVal value As String)
            _NombreIconoFormulario = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()
        ' NombreIconoFormulario must already be set when this runs, or Tag receives Nothing.
        MyBase.Tag = NombreIconoFormulario
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' This lookup only captions the marker combo; if no row is found the label keeps its
            ' existing text.
            Dim dRow As DataRow = Datos.SelectRegistro("up_mc_TipoMarcador_Select", "@IdTipoMarcador", IdTipoMarcador)
            If dRow IsNot Nothing Then
                uxcmbMarcador.Label.Text = dRow("Nombre").ToString
            End If
            ' Parameters are cleared before adding so that a repeated initialization does not
            ' duplicate them.
            uxcmbMarcador.ParametrosSelect.Parametros.Clear()
            uxcmbMarcador.ParametrosSelect.Parametros.Add("@IdTipoMarcador", IdTipoMarcador)
            uxcmbMarcador.ParametrosSelect.Parametros.Add("@IdTipoPropietario", IdTipoPropietario)
            uxcmbMarcador.CargaDatosAhora()
            ' Zero or less means no preselection; the value is set after loading so it can match a
            ' loaded item.
            If IdMarcador > 0 Then
                ControlUX.PonerValor(IdMarcador, uxcmbMarcador)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    Private Sub uxcmbMarcador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbMarcador.SelectedValueChanged
        Try
            ' Each marker change replaces the value list's filter, so values from the previous
            ' marker are not kept.
            uxcmbValor.ParametrosSelect.Parametros.Clear()
            uxcmbValor.ParametrosSelect.Parametros.Add("@IdMarcador", uxcmbMarcador.Valor)
            uxcmbValor.CargaDatosAhora()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbMarcador_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxcmbValor_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbValor.SelectedValueChanged
        Try
            ' Resetting first means a cleared value or a missing row leaves no stale colour
            ' behind.
            uxpctColor.BackColor = Color.FromKnownColor(KnownColor.Control)
            Dim dt As DataTable = CType(uxcmbValor.ComboBox.DataSource, DataTable)
            If dt IsNot Nothing AndAlso uxcmbValor.ValorNullableOfInteger > 0 Then
                Dim r As DataRow = Datos.CompruebaValorRegistro(dt, "IdMarcadorValor", uxcmbValor.Valor)
                If r IsNot Nothing Then
                    ' The Color column holds an ARGB integer, so -65536 (0xFFFF0000) gives opaque
                    ' red.
                    uxpctColor.BackColor = Color.FromArgb(r!Color)
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbValor_SelectedValueChanged]")
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        ValidarDatos = True
        ' A null marker counts as 0, so both null and non-positive IDs fail; the value combo is
        ' not checked.
        If uxcmbMarcador.ValorNullableOfInteger.GetValueOrDefault() <= 0 Then
            uxErrorProvider.SetError(uxcmbMarcador, "Por favor, seleccione un registro.")
            ValidarDatos = False
        Else
            uxErrorProvider.SetError(uxcmbMarcador, String.Empty)
        End If
        If ValidarDatos Then
            ' The prompt appears only when the marker check passed; answering No returns False,
            ' the same as a failed check.
            ValidarDatos = MsgBox("Atención. Se sobreescibirán los valores actuales en los registros seleccionados." & vbNewLine &
                                  "¿Desea continuar?", MsgBoxStyle.YesNo, "Guardar asignaciones") = MsgBoxResult.Yes
        End If
    End Function

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Stays empty when the owner type is not found, and then nothing is saved and no error
            ' is shown.
            Dim IdTipoIdentidad As String = String.Empty
            Dim dRow As DataRow = Datos.SelectRegistro("up_mc_TipoPropietario_Select", "@IdTipoPropietario", IdTipoPropietario)
            If dRow IsNot Nothing Then
                IdTipoIdentidad = dRow("CampoID").ToString
            End If
            If Not String.IsNullOrEmpty(IdTipoIdentidad) AndAlso DataTablePropietarios IsNot Nothing Then
                Dim gp As New Datos.GestorParametros()
                gp.Add("@IdMarcador", uxcmbMarcador.Valor)
                ' All owners go in one parameter, built from DataTablePropietarios by the CampoID
                ' column with a comma separator.
                gp.Add("@IdCadenaPropietarios", Datos.CogeCadenaValores(DataTablePropietarios, IdTipoIdentidad, ","c))
                gp.Add("@IdMarcadorValor", uxcmbValor.Valor)
                gp.Add("@Observaciones", uxtxtObservaciones.Valor)
                gp.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                Datos.Execute("up_mc_Marca_Actualizacion", gp)
            End If
        Catch ex As Exception
            ' Exceptions are logged here rather than passed on to the caller.
            ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

#End Region

End Class
