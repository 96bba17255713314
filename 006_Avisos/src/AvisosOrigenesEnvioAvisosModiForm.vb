' Edits a link between an aviso and an origen de envío. When loading, the aviso finder is filled
' either from a preset IdAviso, which also locks it, or from the record being edited. ValidarDatos
' requires both values to be nonzero. It then runs ProcSelect to reject a pair that is already
' linked, excluding the current record when editing. Saving adds the identity parameter, and each
' finder button binds a lookup form.
Imports Recursos.Comun
Imports System.Data.SqlClient
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos
Imports Recursos.Comun.Mensajes

Public Class AvisosOrigenesEnvioAvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Aviso preset by the caller through IdAviso before the controls are loaded; zero means no
    ''' preset.
    ''' </summary>
    Private iIdAviso As Integer

    Public Property IdAviso() As Integer
        Get
            Return iIdAviso
        End Get
        Set(ByVal value As Integer)
            iIdAviso = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()

    End Sub

#Region "Control de datos y eventos"

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable ' No se establece DataTable
    End Function

    ''' <summary>
    ''' Fills the aviso finder. A preset IdAviso is checked first, so it takes precedence over the
    ''' record being edited. Errors are logged and not rethrown.
    ''' </summary>
    Public Overrides Sub CargarControles()
        Try
            uxfndIdAviso.CargaDatos()
            If iIdAviso <> 0 Then
                Dim dtDatos As DataRow
                ' The name is read with the up_av_Avisos_Select procedure. If no row comes back,
                ' the finder keeps its loaded state and stays enabled.
                dtDatos = SelectRegistro("up_av_Avisos_Select", "@IdAviso", iIdAviso)
                If Not dtDatos Is Nothing Then
                    uxfndIdAviso.Valor = iIdAviso
                    uxfndIdAviso.TextoTextBox = CType(dtDatos("Nombre"), String)
                    ' The finder is disabled so a preset aviso cannot be changed by the user.
                    uxfndIdAviso.Enabled = False
                End If
            Else
                ' A nonzero Id means an existing record, so the finder takes its value and display
                ' text from the first loaded row.
                If Me.Id <> 0 Then
                    uxfndIdAviso.Valor = CType(DataTable.Rows(0)(uxfndIdAviso.NombreCampo), Integer)
                    uxfndIdAviso.TextoTextBox = CType(myDataTable.Rows(0)(uxfndIdAviso.NombreCampoMostrar), String)
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    ''' <summary>
    ''' Returns False on any missing value, existing duplicate or exception. Messages are set on the
    ''' finders through uxErrorProvider.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        ' Este método valida los settings del formulario.
        ' Tiene que devolver True o False.

        Dim gParam As New GestorParametros
        Dim dt As DataTable
        Dim bRet As Boolean

        Try
            ' En principio se supone que los datos van bien:
            bRet = True

            ' Se limpian los errores anteriores:
            uxErrorProvider.Clear()

            ' Para cada campo, se debe comprobar que el dato es válido.
            ' En caso de que no lo sea, se establece el error...
            If Not uxfndIdAviso.Valor = 0 And Not uxfndIdOrigenEnvio.Valor = 0 Then
                gParam.Add(uxfndIdAviso.NombreParametro, uxfndIdAviso.Valor)
                gParam.Add(uxfndIdOrigenEnvio.NombreParametro, uxfndIdOrigenEnvio.Valor)
                ' When editing, the current record is excluded from the search. For example,
                ' editing Id 12 with aviso 5 and origen 3 only fails if another record already
                ' links 5 and 3.
                If Me.Id <> 0 Then
                    gParam.Add("@IdAvisoOrigenEnvioDistintoDe", Me.Id)
                End If

                dt = Recursos.Comun.Datos.Select(Me.ProcSelect, gParam)

                If Not dt Is Nothing Then
                    If dt.Rows.Count > 0 Then
                        uxErrorProvider.SetError(uxfndIdAviso, _
                                                 "Ya existe una relación entre el aviso y el origen de envío seleccionados.")
                        uxErrorProvider.SetError(uxfndIdOrigenEnvio, _
                                                 "Ya existe una relación entre el aviso y el origen de envío seleccionados.")
                        bRet = False
                    End If
                End If
            Else
                ' Both checks run separately, so both errors can show at once.
                If uxfndIdAviso.Valor = 0 Then
                    uxErrorProvider.SetError(uxfndIdAviso, _
                                             "Por favor, seleccione un aviso.")
                    bRet = False
                End If
                If uxfndIdOrigenEnvio.Valor = 0 Then
                    uxErrorProvider.SetError(uxfndIdOrigenEnvio, _
                                             "Por favor, seleccione un origen de envío.")
                    bRet = False
                End If
            End If


        Catch ex As Exception
            bRet = False
            Log(ex, Me)
        End Try

        Return bRet
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

        ' The current identity is sent as an extra parameter with the save.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

#Region "Controladores de eventos locales"

    Private Sub uxfndIdAviso_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndIdAviso.ClickBoton
        Dim f As New AvisosForm()
        Try
            ' Binds a new AvisosForm to the finder each time its button is clicked.
            uxfndIdAviso.ControlEnlazado = f
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdOrigenEnvio_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndIdOrigenEnvio.ClickBoton
        Dim f As New AvisosOrigenesEnvioForm()
        Try
            ' Binds a new AvisosOrigenesEnvioForm to the origen finder each time its button is
            ' clicked.
            uxfndIdOrigenEnvio.ControlEnlazado = f
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
