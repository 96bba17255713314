' Edits a currency record on a form built on GalvaraFormModi20, to which loading, control setup,
' initialisation and saving all pass unchanged. Local logic only rejects a blank name during
' validation and copies the typed symbol into a preview label.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports System.Data.Common

Public Class MonedasModiForm
  Inherits GalvaraFormModi20

  
  Public Overrides Function CargarDatos() As DataTable
    Return MyBase.CargarDatos()
  End Function


  Public Overrides Sub CargarControles()

    MyBase.CargarControles()

  End Sub

  Public Overrides Sub PostInicializacion()

    MyBase.PostInicializacion()

  End Sub

  ''' <summary>
  ''' Returns True unless the name is blank or an exception occurs; an exception is logged and
  ''' counts as failure.
  ''' </summary>
  Public Overrides Function ValidarDatos() As Boolean

    Try

      ValidarDatos = True

      ' A name that is null, empty or only spaces fails.
      If String.IsNullOrWhiteSpace(uxtxtNombre.Valor) Then

        uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
        ValidarDatos = False
        Exit Function

      End If

      ' Clears any earlier message on the name box, so a corrected name stops showing the error.
      uxErrorProvider.SetError(uxtxtNombre, String.Empty)

    Catch ex As Exception
      ValidarDatos = False
      Log(ex, Me)
    End Try

  End Function

  Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

    MyBase.GuardarDatos(enlaces)

  End Sub
  Public Overrides Sub GuardarOtrosDatos()

    MyBase.GuardarOtrosDatos()

  End Sub

  ''' <summary>
  ''' Runs on every symbol edit, so typing "$" shows "$" in the label at once.
  ''' </summary>
  Private Sub uxtxtSimbolo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtSimbolo.TextChangedTextBox
    uxlblSimboloConversion.Text = uxtxtSimbolo.Valor
  End Sub
End Class
