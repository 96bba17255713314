' Edit form for calendar user types that overrides base-form hooks. It loads no data, and it locks
' the owner-type combo when an owner type was preset through IdTipoPropietario before
' PostInicializacion runs. It validates only that a name was entered and adds the current identity
' as an extra save parameter.
Option Strict On
Option Explicit On

Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Public Class CalendariosTiposUsuarioModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Propiedades"
    Private _IdTipoPropietario As Integer
    ''' <summary>
    ''' Zero or negative means no preset, so the combo stays editable.
    ''' </summary>
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property


#End Region

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
        If IdTipoPropietario > 0 Then
            PonerValor(IdTipoPropietario, uxcmbTipoPropietario)
            uxcmbTipoPropietario.Enabled = False
        End If
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim Valido As Boolean = True

            'Nombre
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                ' The error appears beside the name box and validation fails.
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                Valido = False
            Else
                ' An empty message clears an earlier error once a name is entered.
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Return Valido
        Catch ex As Exception
            ' Any exception is logged and counts as invalid input.
            ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function


    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        'Datos de seguridad
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub
End Class
