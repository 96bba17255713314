#Region " Importaciones "

Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun.Datos

#End Region

''' <summary>
''' Edits one province through the up_Provincias procedures, keyed by IdProvincia; saving also sends
''' the active identity.
''' </summary>
Public Class ProvinciasModiForm

#Region " Carga de datos "

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    ' HAN DE CARGARSE AQUI LOS DATOS QUE SEAN DE TIPO DATATABLE, 
    ' PUES LOS DATAGRID SOLO ACEPTAN ESE TIPO.
    Public Overrides Sub CargarControles()
    End Sub

#Region " Post inicialización "

    Public Overrides Sub PostInicializacion()
        Try
            'Añadimos scroll horizontal y vertical a observaciones
            CType(Me.uxtxtObservaciones.TextBox, TextBox).ScrollBars = ScrollBars.Both
            'Marcamos o no el checkbox de la comunidad autonoma
            If Not myDataTable.Rows.Count = 0 Then
                ' The designer starts the check box checked, so a new record with no rows keeps
                ' the community field on.
                With myDataTable.Rows(0)
                    ' The check box is ticked only when both the community id and its name are
                    ' present; if either is null, the field is hidden.
                    If Not .Item(Me.uxfndComunidad.MiembroValor) Is DBNull.Value AndAlso _
                    Not .Item("NombreComunidad") Is DBNull.Value Then
                        Me.uxchkComunidad.Checked = True
                    Else
                        Me.uxchkComunidad.Checked = False
                    End If
                End With
            End If
        Catch ex As Exception
            'Tratamiento de errores
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#End Region

#Region " Validación de datos "
    ''' <summary>
    ''' Valida los datos introducidos en el formulario
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Inicialización de variables
            ValidarDatos = True

            ' Validación del nombre
            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor) Then
                ' The name check does not stop here, so a missing name and a missing country are
                ' flagged together.
                Me.uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                ' An empty message removes the error icon left by an earlier failed attempt.
                Me.uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' Validación del país
            If CInt(IsNullOrNothing(Me.uxfndPais.Valor, 0)) <= 0 Then
                ' A null country is read as 0, so both an empty and a non-positive id land here.
                Me.uxErrorProvider.SetError(uxfndPais, "Por favor, introduzca un país.")
                ValidarDatos = False
                Exit Try
            Else
                Me.uxErrorProvider.SetError(uxfndPais, String.Empty)
            End If

        Catch ex As Exception
            ' An exception during validation counts as invalid, so the record is not saved.
            ValidarDatos = False
            'Tratamiento de errores
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function
#End Region

#Region " Guardar información "

    ''' <summary>
    ''' Guarda el nuevo registro en la base de datos asignándolo a la identidad activa
    ''' </summary>
    ''' <param name="enlaces">Gestor de enlaces de la aplicación</param>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Enlace con identidad
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub
    ''' <summary>
    ''' Click en el botón de buscar paises
    ''' </summary>
    Private Sub uxfndPais_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndPais.ClickBoton
        ' Creación del formulario en modo selección
        Dim uxPaisesFrm As New PaisesForm

        ' Propiedades del formulario
        Me.uxfndPais.ControlEnlazado = uxPaisesFrm
    End Sub
    ''' <summary>
    ''' Click en el boton de buscar comunidad autónoma
    ''' </summary>
    Private Sub uxfndProvincia_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndComunidad.ClickBoton
        ' Creación del formulario en modo selección
        Dim uxComunidadesFrm As New ComunidadesForm

        Try
            ' Filtro
            If CInt(IsNullOrNothing(Me.uxfndPais.Valor, 0)) > 0 Then
                ' With no country chosen, the selection form opens unfiltered.
                uxComunidadesFrm.IdPais = Me.uxfndPais.Valor
            End If

            ' Asignación de controles enlazados
            Me.uxfndComunidad.ControlEnlazado = uxComunidadesFrm
        Catch ex As Exception
            'Tratamiento de errores
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Filtra las comunidades autónomas por el país seleccionado
    ''' </summary>
    Private Sub uxfndPais_IdSeleccionadoCambiado(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndPais.IdSeleccionadoCambiado
        ' Parameters are cleared first so that clearing the country removes the old country filter
        ' instead of keeping it.
        Try
            ' Borrado de los parámetros existentes
            Me.uxfndComunidad.ParametrosSelect.Parametros.Clear()
            ' Añade parámetro a la fuente de datos para filtrar por el país seleccionado
            If CInt(IsNullOrNothing(Me.uxfndPais.Valor, 0)) > 0 Then
                Me.uxfndComunidad.ParametrosSelect.Parametros.Add("@IdPais", Me.uxfndPais.Valor)
            End If

        Catch ex As Exception
            'Tratamiento de errores
            Recursos.Comun.ControlErrores.Log(ex, Me)

        End Try
    End Sub
    ''' <summary>
    ''' Cambia el estado del campo Comunidad autónoma
    ''' </summary>
    Private Sub uxchkProvincia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkComunidad.CheckedChanged
        ' Visibility and AutoGuardar always follow the check box together.
        Me.uxfndComunidad.Visible = Me.uxchkComunidad.Checked
        Me.uxfndComunidad.AutoGuardar = Me.uxchkComunidad.Checked
    End Sub
#End Region

End Class
