' Edit form that requires a description, a consultant and an advisory firm before saving. The
' overridden ValidarDatos marks each empty field through the error provider. GuardarDatos adds the
' current identity id as an extra parameter on the link manager it receives. The advisory finder's
' button attaches an entity form configured for advisories.
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Tablas

Public Class AcuerdosModiForm
    Inherits Recursos.Comun.ControlUX.IntecoFormModi20

    Public Sub New()

        ' Llamada necesaria para el Diseñador Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#Region "3. Validación de datos."

    ''' <summary>
    ''' All three checks run even after one fails, so every invalid field shows its error at once. A
    ''' passing field has its error cleared with an empty string.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Dim valido As Boolean

        Try

            valido = True

            If String.IsNullOrEmpty(uxtxtDescripcion.Valor) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Por favor, introduzca una descripción.")
                valido = False
            Else
                uxErrorProvider.SetError(uxtxtDescripcion, String.Empty)
            End If

            ' A null selection is treated as 0, so null, zero and negative ids all fail.
            If Not (If(uxcmbConsultor.ValorNullableOfInteger, 0) > 0) Then
                uxErrorProvider.SetError(uxcmbConsultor, "Por favor, selecciona un consultor.")
                valido = False
            Else
                uxErrorProvider.SetError(uxcmbConsultor, String.Empty)
            End If

            If Not (If(uxfndAsesorias.ValorNullableOfInteger, 0) > 0) Then
                uxErrorProvider.SetError(uxfndAsesorias, "Por favor, selecciona una asesoría.")
                valido = False
            Else
                uxErrorProvider.SetError(uxfndAsesorias, String.Empty)
            End If

        Catch ex As Exception

            ' Any exception during the checks makes the result False and is logged.
            valido = False
            Log(ex, Me)

        End Try

        Return valido

    End Function

#End Region

#Region "4. Guardado de datos."

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        ' The id comes from a global value, not from a control on this form.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

    End Sub

#End Region

    Private Sub uxfndAsesorias_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndAsesorias.ClickBoton
        Try
            Dim formulario As EntidadesForm = New EntidadesForm
            formulario.Text = "Asesorias"
            formulario.Tag = "Proveedor16"
            formulario.TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.Asesoria
            formulario.Tipo = RecursosCF.ComunCF.Datos.TipoEntidad.Asesoria
            ' The form is configured but not shown here; it is handed to the finder as its linked
            ' control.
            uxfndAsesorias.ControlEnlazado = formulario
        Catch ex As Exception
            Log(ex, Me, True, "[uxfndAsesorias_ClickBoton]")
        End Try

    End Sub

End Class
