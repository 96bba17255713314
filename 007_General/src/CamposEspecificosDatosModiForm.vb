Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports System.Data.SqlClient
Imports Recursos.Comun.Datos.Conversiones
Imports Recursos.Tablas
Imports Recursos.Comun
Imports General.ComunGeneral.Otros

''' <summary>
''' Edits the values of dynamically built specific fields for one owner record. When loading
''' finishes, the form clears the password, builds one control per field in the table layout panel,
''' and fills those controls, keeping the field list the build returns. Validation and saving both
''' pass that same list, the three ids and the password to shared helpers. The reload button
''' rebuilds everything with a typed password, but only once it matches the stored one. The id
''' properties are read when loading finishes, so they need to be set before that event.
''' </summary>
Public Class CamposEspecificosDatosModiForm
    Inherits GalvaraFormModi20

#Region " Declaraciones "

    ''' <summary>
    ''' Passed unchanged to every helper call, for loading, validating and saving alike.
    ''' </summary>
    Private iIdPropietarioCampo, iIdPropietarioDato, iIdCampoEspecificoTipoPropietario As Integer
    ''' <summary>
    ''' Replaced on each load, so validation and saving always act on the controls from the latest
    ''' build.
    ''' </summary>
    Private myListCampos As New Generic.List(Of General.ComunGeneral.Otros.CamposEspecificos)
    ''' <summary>
    ''' Empty on the first load; changes only after a reload whose typed password matched the stored
    ''' one.
    ''' </summary>
    Private sContraseña As String

#End Region

#Region " Propiedades "

    Property IdPropietarioCampo() As Integer
        Get
            Return iIdPropietarioCampo
        End Get
        Set(ByVal Value As Integer)
            iIdPropietarioCampo = Value
        End Set
    End Property

    Property IdPropietarioDato() As Integer
        Get
            Return iIdPropietarioDato
        End Get
        Set(ByVal Value As Integer)
            iIdPropietarioDato = Value
        End Set
    End Property

    Property IdCampoEspecificoTipoPropietario() As Integer
        Get
            Return iIdCampoEspecificoTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            iIdCampoEspecificoTipoPropietario = Value
        End Set
    End Property

#End Region

#Region " Metodos "

    Public Overrides Function CargarDatos() As System.Data.DataTable

        ' Returns an empty table because the field values come from the helpers instead of base
        ' binding.
        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

        Try

            ' Masks the typed password, which is compared against the stored one on reload.
            uxtxtContraseña.TextBox.UseSystemPasswordChar = True

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub PostInicializacion()
        'No procede
    End Sub

#End Region

#Region " Metodos validacion "

    Public Overrides Function ValidarDatos() As Boolean

        Try

            ValidarDatos = True

            ValidarDatos = CamposEspecificosValidarDatos(myListCampos, iIdCampoEspecificoTipoPropietario, iIdPropietarioCampo, iIdPropietarioDato, uxErrorProvider, sContraseña)


        Catch ex As Exception
            ' An exception during validation is logged and reported as failed validation.
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        'No procede
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Try

            ' Saving happens here, since GuardarDatos does nothing; the list must come from the
            ' latest load.
            CamposEspecificosGuardarDatos(myListCampos, iIdCampoEspecificoTipoPropietario, iIdPropietarioCampo, iIdPropietarioDato, uxErrorProvider, sContraseña, "")

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

    Private Sub CamposEspecificosDatosModiForm_LoadTerminado(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LoadTerminado

        Try

            ' Reset so the initial build runs without a password, whatever a previous load left
            ' behind.
            sContraseña = String.Empty

            myListCampos = CamposEspecificosCargarCampos(Me, uxTableLayoutPanel, iIdCampoEspecificoTipoPropietario, iIdPropietarioCampo, iIdPropietarioDato, sContraseña)

            ' Uses the property IdPropietarioCampo, which returns the same value as
            ' iIdPropietarioCampo.
            CamposEspecificosCargarDatos(Me, myListCampos, uxTableLayoutPanel, iIdCampoEspecificoTipoPropietario, IdPropietarioCampo, iIdPropietarioDato, sContraseña)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxbtnVolverACargar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnVolverACargar.Click

        Dim bAdelante As Boolean
        Dim sContraseñaBBDD As String = String.Empty

        Try

            bAdelante = False

            sContraseñaBBDD = CamposEspecificosContraseñaGuardada(iIdCampoEspecificoTipoPropietario, iIdPropietarioCampo)

            ' A mismatch exits before anything is rebuilt, leaving the current controls, list and
            ' password untouched.
            If sContraseñaBBDD <> Me.uxtxtContraseña.Valor Then
                MsgBox("La contraseña introducida es incorrecta.", MsgBoxStyle.Information, "Volver a cargar los datos")
                Exit Sub
            End If

            ' Rebuilding discards the controls and any unsaved edits, so the user must confirm
            ' when the base form has detected a change.
            If bModificacionDetectada Then
                If MsgBox("Atención: Si vuelve a cargar los datos, perderá las modificaciones realizadas. ¿Desea continuar?", MsgBoxStyle.YesNo, "Volver a cargar los datos") = MsgBoxResult.Yes Then
                    bAdelante = True
                End If
            Else
                bAdelante = True
            End If

            If bAdelante Then
                ' Kept only after the check and the confirmation, so later validation and saving
                ' use this password.
                sContraseña = uxtxtContraseña.Valor
                myListCampos = CamposEspecificosCargarCampos(Me, uxTableLayoutPanel, iIdCampoEspecificoTipoPropietario, iIdPropietarioCampo, iIdPropietarioDato, sContraseña)
                CamposEspecificosCargarDatos(Me, myListCampos, uxTableLayoutPanel, iIdCampoEspecificoTipoPropietario, IdPropietarioCampo, iIdPropietarioDato, sContraseña)
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

End Class
