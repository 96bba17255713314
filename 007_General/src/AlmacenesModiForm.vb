' Edits a warehouse record in a form whose base class drives loading, validation and saving
' through these overridden hooks. CargarControles copies the first row of myDataTable into the
' address panel and the criteria checkboxes, and GuardarDatos turns the same controls back into
' column bindings and extra parameters on the GestorEnlaces it receives. ValidarDatos requires a
' name and a selected province. Event handlers keep the criteria controls consistent: unchecking
' SGA disables the type combo and clears all three criteria checkboxes, and leaving the
' postal-code box looks up country, province and town. IdSociedad must be set before
' PostInicializacion runs to preselect and lock the company on a new record.
Imports Recursos.Comun.ControlUX
Imports System.Data.SqlClient
Imports Recursos.Comun

Public Class AlmacenesModiForm

    ''' <summary>
    ''' Company id supplied by the caller; read only in PostInicializacion, and only when the record
    ''' is new (Id = 0) and the value is positive.
    ''' </summary>
    Private iIdSociedad As Integer


    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty table, so the row that CargarControles reads from myDataTable does not come
    ''' from this method.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

        Try

            ' With no rows the address and criteria controls keep their designer defaults.
            If myDataTable.Rows.Count > 0 Then

                'Rellenamos la parte de contacto
                PonerValor(myDataTable.Rows(0).Item("Direccion"), uxPanelDireccion.TextBoxDireccion)
                PonerValor(myDataTable.Rows(0).Item("IdPais"), uxPanelDireccion.ComboBoxPais)
                PonerValor(myDataTable.Rows(0).Item("CP"), uxPanelDireccion.TextBoxCodigoPostal)
                PonerValor(myDataTable.Rows(0).Item("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                PonerValor(myDataTable.Rows(0).Item("Poblacion"), uxPanelDireccion.TextBoxPoblacion)

                'criterios
                If myDataTable.Rows(0).Item("CriterioRotacion").ToString = "0" Then
                    uxchkRotacion.Checked = False
                Else
                    uxchkRotacion.Checked = True
                End If

                If myDataTable.Rows(0).Item("CriterioDistribucion").ToString = "0" Then
                    uxchkDisribucion.Checked = False
                Else
                    uxchkDisribucion.Checked = True
                End If

                ' Occupation counts as on when either fill level is non-zero; GuardarDatos saves
                ' at most one of the two as non-zero.
                If myDataTable.Rows(0).Item("CriterioMenorNivelLlenado").ToString = "0" And myDataTable.Rows(0).Item("CriterioMayorNivelLlenado").ToString = "0" Then
                    uxchkOcupacion.Checked = False
                Else
                    uxchkOcupacion.Checked = True
                End If

                ' SGA is converted directly, so a null raises an exception that the Catch logs,
                ' which skips the production-warehouse step; AlmacenProduccion below maps null to
                ' 0 first.
                If CInt(myDataTable.Rows(0).Item("SGA")) = 0 Then
                    uxchkSGA.Checked = False
                Else
                    uxchkSGA.Checked = True
                End If


                If CInt(Datos.IsNullOrNothing(myDataTable.Rows(0).Item("AlmacenProduccion"), 0)) = 0 Then
                    uxchkAlmacenProduccion.Checked = False
                Else
                    uxchkAlmacenProduccion.Checked = True
                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try


    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' The rotation and distribution inputs start disabled; only their checkbox
            ' CheckedChanged handlers turn them back on.
            uxlblRotacion.NumericUpDown.Enabled = False
            uxlblDistribucion.NumericUpDown.Enabled = False

            ' Only new records get the company preset and locked; existing records keep whatever
            ' company they loaded with.
            If Me.Id = 0 Then
                If iIdSociedad > 0 Then
                    PonerValor(iIdSociedad, uxcmbSociedad.ComboBox)
                    uxcmbSociedad.Enabled = False
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Dim bOK As Boolean
        Dim rEstado As DataRow

        Try

            bOK = True

            'Comprobamos la validez del nombre
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                bOK = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' A Nothing result counts as no province chosen, and the error icon is attached to the
            ' whole address panel rather than the combo.
            rEstado = CogeRegistroActual(uxPanelDireccion.ComboBoxProvincia)

            If rEstado Is Nothing Then
                uxErrorProvider.SetError(uxPanelDireccion, "Por favor, introduzca una provincia.")
                bOK = False
            Else
                uxErrorProvider.SetError(uxPanelDireccion, String.Empty)
            End If

            ' Both checks run before returning, so both error icons can show at once; an exception
            ' makes the result False.
            Return bOK

        Catch ex As Exception
            bOK = False
            ControlErrores.Log(ex, Me)
        End Try

        Return bOK

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        Try

            ' Address fields are added as column/parameter pairs through Add, while the identity
            ' and every criterion go only into ParametrosExtra.
            enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

            enlaces.Add("Direccion", "@Direccion").Valor = uxPanelDireccion.TextBoxDireccion.Text
            enlaces.Add("IdPais", "@IdPais").Valor = uxPanelDireccion.ComboBoxPais.SelectedValue
            enlaces.Add("CP", "@CP").Valor = uxPanelDireccion.TextBoxCodigoPostal.Text
            enlaces.Add("IdProvincia", "@IdProvincia").Valor = uxPanelDireccion.ComboBoxProvincia.SelectedValue
            enlaces.Add("Poblacion", "@Poblacion").Valor = uxPanelDireccion.TextBoxPoblacion.Text

            ' An unchecked criterion is sent as 0, the same value CargarControles reads back as
            ' off.
            If Not uxchkRotacion.Checked Then
                enlaces.ParametrosExtra.Add("@CriterioRotacion", 0)
            Else
                enlaces.ParametrosExtra.Add("@CriterioRotacion", uxlblRotacion.Valor)
            End If

            If Not uxchkDisribucion.Checked Then
                enlaces.ParametrosExtra.Add("@CriterioDistribucion", 0)
            Else
                enlaces.ParametrosExtra.Add("@CriterioDistribucion", uxlblDistribucion.Valor)
            End If

            If Not uxchkOcupacion.Checked Then
                enlaces.ParametrosExtra.Add("@CriterioMenorNivelLlenado", 0)
                enlaces.ParametrosExtra.Add("@CriterioMayorNivelLlenado", 0)
            Else
                ' Only one fill level is saved: the lower one wins when non-zero. Example: lower
                ' 30, higher 80 sends Menor=30, Mayor=0; lower 0, higher 80 sends Menor=0,
                ' Mayor=80.
                If uxlblMenorNivelLLenado.Valor <> 0 Then
                    enlaces.ParametrosExtra.Add("@CriterioMenorNivelLlenado", uxlblMenorNivelLLenado.Valor)
                    enlaces.ParametrosExtra.Add("@CriterioMayorNivelLlenado", 0)
                Else
                    enlaces.ParametrosExtra.Add("@CriterioMayorNivelLlenado", uxlblMayorNivelLLenado.Valor)
                    enlaces.ParametrosExtra.Add("@CriterioMenorNivelLlenado", 0)
                End If
            End If

            If uxchkSGA.Checked = True Then
                enlaces.ParametrosExtra.Add("@SGA", 1)
            Else
                enlaces.ParametrosExtra.Add("@SGA", 0)
            End If

            ' Checked maps to 1 and unchecked to 0, the same encoding used for @SGA.
            enlaces.ParametrosExtra.Add("@AlmacenProduccion", IIf(uxchkAlmacenProduccion.Checked = True, 1, 0))
        Catch ex As Exception
            ' Exceptions are logged and not rethrown, so the caller carries on with whatever
            ' enlaces held when the failure happened.
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub GuardarOtrosDatos()


    End Sub

    ''' <summary>
    ''' An empty postal code skips the lookup. The first matching locality fills country, province
    ''' and town; no match clears only the town, leaving country and province unchanged.
    ''' </summary>
    Private Sub uxPanelDireccion_LostFocusTextBoxCodigoPostal(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelDireccion.LostFocusTextBoxCodigoPostal
        Dim tLista As DataTable
        Try
            ' Si el código postal es válido, rellenamos país, provincia y población automáticamente
            If Len(uxPanelDireccion.TextBoxCodigoPostal.Text) > 0 Then
                tLista = Datos.Select("up_Localidades_Select", "@CodigoPostal", uxPanelDireccion.TextBoxCodigoPostal.Text)
                If tLista.Rows.Count > 0 Then
                    PonerValor(tLista.Rows(0).Item("IdPais"), uxPanelDireccion.ComboBoxPais)
                    PonerValor(tLista.Rows(0).Item("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                    PonerValor(tLista.Rows(0).Item("Nombre"), uxPanelDireccion.TextBoxPoblacion)
                Else
                    uxPanelDireccion.TextBoxPoblacion.Text = ""
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoAlmacen.SelectedIndexChanged
        Try
            ' Only type value 1 enables the criteria group; other values disable it without
            ' clearing the criteria checkboxes.
            If CInt(uxcmbTipoAlmacen.Valor) = 1 Then
                grbxCriterio.Enabled = True
            Else
                grbxCriterio.Enabled = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkRotacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkRotacion.CheckedChanged
        Try
            ' Mirrors the checkbox onto the numeric input so a value can only be edited while
            ' rotation is on.
            If uxchkRotacion.Checked = True Then
                uxlblRotacion.NumericUpDown.Enabled = True
            Else
                uxlblRotacion.NumericUpDown.Enabled = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkDisribucion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkDisribucion.CheckedChanged
        Try
            ' Same pattern as rotation: the distribution value is editable only while its checkbox
            ' is on.
            If uxchkDisribucion.Checked = True Then
                uxlblDistribucion.NumericUpDown.Enabled = True
            Else
                uxlblDistribucion.NumericUpDown.Enabled = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkOcupacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkOcupacion.CheckedChanged
        Try
            ' Unlike rotation and distribution, this enables the whole fill-level controls, not
            ' only their numeric inputs.
            If uxchkOcupacion.Checked = True Then
                uxlblMayorNivelLLenado.Enabled = True
                uxlblMenorNivelLLenado.Enabled = True
            Else
                uxlblMayorNivelLLenado.Enabled = False
                uxlblMenorNivelLLenado.Enabled = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkSGA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkSGA.CheckedChanged
        Try
            If uxchkSGA.Checked = True Then
                uxcmbTipoAlmacen.Enabled = True
            Else
                ' Turning SGA off resets the type to the first entry and clears every criterion,
                ' so GuardarDatos then sends 0 for all criteria.
                uxcmbTipoAlmacen.Enabled = False
                uxcmbTipoAlmacen.ComboBox.SelectedIndex = 0
                uxchkRotacion.Checked = False
                uxchkDisribucion.Checked = False
                uxchkOcupacion.Checked = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
