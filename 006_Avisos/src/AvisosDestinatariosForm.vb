' Shows a caller-supplied table of recipients in a grid and, on load, attaches a validation
' pattern to the recipients column based on the send type. The caller must set IdTipoEnvio,
' DataTableDestinatarios, CampoDestinatarios and CampoIdPropietario before the form loads, because
' Load reads them only once. Errors raised while loading are passed to ControlErrores.Log and not
' rethrown.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class AvisosDestinatariosForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

#Region " Propiedades "
    ''' <summary>
    ''' Send-type code read in Load to choose the pattern; only 4, 5 and 6 get a non-empty one.
    ''' </summary>
    Private _IdTipoEnvio As Integer
    Public Property IdTipoEnvio() As Integer
        Get
            Return _IdTipoEnvio
        End Get
        Set(ByVal value As Integer)
            _IdTipoEnvio = value
        End Set
    End Property

    ''' <summary>
    ''' Rows handed to CargaGrid for display.
    ''' </summary>
    Private _DataTableDestinatarios As DataTable
    Public Property DataTableDestinatarios() As DataTable
        Get
            Return _DataTableDestinatarios
        End Get
        Set(ByVal value As DataTable)
            _DataTableDestinatarios = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the table field holding the recipient text; when it is null or empty, no validation
    ''' is attached.
    ''' </summary>
    Private _CampoDestinatarios As String
    Public Property CampoDestinatarios() As String
        Get
            Return _CampoDestinatarios
        End Get
        Set(ByVal value As String)
            _CampoDestinatarios = value
        End Set
    End Property

    Private _CampoIdPropietario As String
    Public Property CampoIdPropietario() As String
        Get
            Return _CampoIdPropietario
        End Get
        Set(ByVal value As String)
            _CampoIdPropietario = value
        End Set
    End Property
#End Region

#Region " Eventos Formulario "
    ''' <summary>
    ''' The columns are bound to the caller's field names before the rows are loaded. Any exception
    ''' is logged, and the form still opens.
    ''' </summary>
    Private Sub AvisosOrdenModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim expresion As String
        Dim mensajeError As String
        Try
            CargaIconos(Me)

            uxColumnIdPropietario.DataPropertyName = CampoIdPropietario
            uxColumnDestinatarios.DataPropertyName = CampoDestinatarios
            CargaGrid(Me.DataTableDestinatarios, uxgrd)

            If Not String.IsNullOrEmpty(CampoDestinatarios) Then
                Select Case Me.IdTipoEnvio
                    Case 4  'CORREO ELECTRÓNICO
                        expresion = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                        mensajeError = "La dirección o cadena de direcciones de correo electrónico tiene un formato incorrecto o está en blanco."
                    Case 6  'SMS
                        ' Each number has 9 digits and starts with 6 or 7, e.g.
                        ' "612345678;712345678".
                        expresion = "^(?<Telefono>[6-7]\d{8})(\s*;\s*(?<Telefono>[6-7]\d{8}))*$"
                        mensajeError = "El número o cadena de números de teléfono móvil tiene un formato incorrecto o está en blanco."
                    Case 5  'FAX
                        ' Each number has 8 or 9 digits and may start with any digit.
                        expresion = "^(?<Telefono>\d{8,9})(\s*;\s*(?<Telefono>\d{8,9}))*$"
                        mensajeError = "El número o cadena de números de teléfono tiene un formato incorrecto o está en blanco."
                    Case Else
                        ' Other send types pass an empty pattern.
                        expresion = String.Empty
                End Select

                ValidacionGrid(uxColumnDestinatarios, True, expresion)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
    End Sub

    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        ' Closes the form without writing any changes back.
        Me.Close()
    End Sub
End Class
