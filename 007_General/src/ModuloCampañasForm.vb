' Lists campaigns in a grid and, before the form is initialised, switches on the optional
' contacts, files, reports and warnings modules according to keys read from a configuration table.
' The nested Config class loads that table once, and each later getValue call reads a key from it.
' Toolbar buttons carry their handlers in their Tag. Clicking a name cell opens the edit action,
' and clicking a member-count cell opens the campaign's members form. Deletion is refused while
' the campaign still has members.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones
Imports System.Data.SqlClient
Imports BarCode
Imports System.Windows.Forms

Public Class ModuloCampañasForm

    Public Overrides Sub PreInicializacion()
        Try
            Dim myConfig As Config = Config.instance
            ' The contacts module is added when either owner type is positive. For example,
            ' Contactos = 0 and PersonasContacto = 5 still adds the bar, but the check below hides
            ' its contact and listing buttons, which leaves only person contacts.
            If IsNullOrNothing(myConfig.getValue("Contactos_IdTipoPropietario_Campaña"), 0) > 0 Or IsNullOrNothing(myConfig.getValue("PersonasContacto_IdTipoPropietario_Campaña"), 0) > 0 Then
                Dim ModuloContactos As New ModuloContactos(Me, IsNullOrNothing(myConfig.getValue("Contactos_IdTipoPropietario_Campaña"), 0), IsNullOrNothing(myConfig.getValue("Contactos_IdTipoPropietarioRealizador"), 0), IsNullOrNothing(myConfig.getValue("PersonasContacto_IdTipoPropietario_Campaña"), 0))
                ' The performer is the logged-in user only when the user's type equals the
                ' configured staff user type; otherwise it is 0.
                ModuloContactos.IdPropietario_Realizador = If(GLOBAL_IdTipoUsuario = IsNullOrNothing(myConfig.getValue("IdTipoUsuarioPersonal"), 0), GLOBAL_IdUsuario, 0)
                If IsNullOrNothing(myConfig.getValue("Contactos_IdTipoPropietario_Campaña"), 0) = 0 Then
                    ModuloContactos.MostrarBotonesContacto = False
                    ModuloContactos.MostrarBotonesListados = False
                End If
                ModuloContactos.AgregaBarraModulo()
            End If

            If IsNullOrNothing(myConfig.getValue("Archivos_IdTipoPropietario_Campaña"), 0) > 0 Then
                With Me.InformacionArchivos
                    .ModuloArchivosActivo = True
                    ' The raw configured value is assigned here and is reached only after it has
                    ' been checked to be positive.
                    .IdTipoPropietario = myConfig.getValue("Archivos_IdTipoPropietario_Campaña")
                End With
            End If

            If IsNullOrNothing(myConfig.getValue("Informes_IdOrigenImpresion_Campaña"), 0) > 0 Then
                With Me.InformacionInformes
                    .ModuloInformesActivo = True
                    .UsarVersion2 = True
                    .IdOrigenImpresion = myConfig.getValue("Informes_IdOrigenImpresion_Campaña")
                End With
            End If

            If IsNullOrNothing(myConfig.getValue("Avisos_IdTipoPropietario_Campaña"), 0) > 0 Then
                With Me.InformacionAvisos
                    .ModuloAvisosActivo = True
                    .IdTipoPropietario = myConfig.getValue("Avisos_IdTipoPropietario_Campaña")
                End With
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

#Region "Manejadores acciones"

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base handlers are set up first, and the lines below then replace the Tag of each of
        ' this form's own buttons.
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonIntegrantes.Tag = New EventHandler(AddressOf Integrantes)
        uxToolStripButtonVerMatrizArchivos.Tag = New EventHandler(AddressOf VerMatrizArchivos)
    End Sub

    Private Sub Integrantes(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim regActual As DataRow = ControlUX.CogeRegistroActual(Me.uxgrd)
            ' When no row is selected, nothing opens and no message is shown.
            If Not regActual Is Nothing Then
                Dim formModuloCampañasIntegrantes As New ModuloCampañasIntegrantesForm
                ' The id is read through NombreIdRegistro, whereas VerMatrizArchivos reads the
                ' literal IdCampaña column and falls back to 0.
                formModuloCampañasIntegrantes.IdCampaña = regActual(Me.NombreIdRegistro)
                ' The new form opens as an MDI child of the main window and is not modal, so
                ' several member forms can be open together.
                formModuloCampañasIntegrantes.MdiParent = GLOBAL_FormularioPrincipalInstancia
                formModuloCampañasIntegrantes.Show()
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[Integrantes]")
        End Try
    End Sub

    Private Sub VerMatrizArchivos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim regActual As DataRow = ControlUX.CogeRegistroActual(Me.uxgrd)
            If Not regActual Is Nothing Then
                Dim formMatrizArchivosForm As New MatrizArchivosForm
                formMatrizArchivosForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                With formMatrizArchivosForm
                    .IdTipoPropietario = Me.InformacionArchivos.IdTipoPropietario
                    .IdPropietario = IsNullOrNothing(regActual("IdCampaña"), 0)
                    .NombrePropietario = IsNullOrNothing(regActual("Nombre"), String.Empty)
                    .Show()
                End With
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[VerMatrizArchivos]")
        End Try
    End Sub

    ''' <summary>
    ''' tipoAccion is not used, so every standard action (new, view, modify) gets the same campaign
    ''' edit form.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim formModiMod As ModuloCampañasModiForm = New ModuloCampañasModiForm
        Return formModiMod
    End Function

    Public Overrides Function ComprobacionEliminar() As Boolean
        Try
            ' Deletion is allowed by default and is refused when the members query returns at least
            ' one row or fails.
            ComprobacionEliminar = True
            ' If no row is current, .Item is called on Nothing and throws, which the Catch turns
            ' into a refusal.
            Dim myTable As DataTable = Datos.Select("up_cp_CampañasIntegrantes_Select", "@IdCampaña", ControlUX.CogeRegistroActual(Me.uxgrd).Item(Me.NombreIdRegistro))
            If myTable.Rows.Count > 0 Then
                ComprobacionEliminar = False
                MsgBox("Atención. No se puede eliminar el registro porque tiene integrantes asignados.", MsgBoxStyle.Information, "Eliminar registro")
            End If
        Catch ex As Exception
            ComprobacionEliminar = False
            Log(ex, Me, True, "[ComprobacionEliminar]")
        End Try
    End Function

    Private Sub uxgrd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            ' A RowIndex of -1 is the header row and is ignored. Both targets act on the current
            ' row, so they get Nothing as sender and event arguments.
            If e.RowIndex >= 0 Then
                Select Case e.ColumnIndex
                    Case uxColumnNombre.Index
                        Me.Modificar(Nothing, Nothing)
                    Case uxColumnNumeroIntegrantes.Index
                        Me.Integrantes(Nothing, Nothing)
                End Select
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_CellContentClick]")
        End Try

    End Sub

#End Region

#Region "Configuracion"
    ''' <summary>
    ''' The constructor is private, and the one shared instance is built the first time the class's
    ''' shared members are used, so the table is read only once for the session.
    ''' </summary>
    Public Class Config
        Private myTable As DataTable
        Public Shared Property instance As New Config

        Private Sub New()
            Try
                ' A failure is swallowed and leaves myTable as Nothing. Every getValue call then
                ' throws inside its Try and returns DBNull.Value, so each optional module stays
                ' off.
                myTable = Datos.Select("up_cp_Configuracion_Select", "@Version", 2)
            Catch ex As Exception
            End Try
        End Sub

        Public Function getValue(ByVal clave As String) As Object
            Try
                ' The key is placed inside quotes in the filter expression, so a key containing a
                ' quote makes the filter invalid and returns DBNull.Value. When a key is
                ' duplicated, only the first matching row is used.
                Dim rows() As DataRow = myTable.Select("Clave='" & clave & "'")
                If rows.Length > 0 Then
                    Return rows(0).Item("Valor")
                Else
                    ' DBNull.Value, not Nothing, marks a missing key, and callers wrap every read
                    ' in IsNullOrNothing with a default.
                    Return DBNull.Value
                End If
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function
    End Class
#End Region
End Class
