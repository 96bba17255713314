' Holds the settings of a form for adding or changing a stored file, and prepares the form before
' it is shown. Callers set the properties, most of which just read and write backing fields. A few
' setters do more: FiltroOpendialog passes a non-empty filter to the open-file dialog, and
' AbrirOpenFileDialogDirectamente and GuardarDirectamente turn each other off. PreInicializacion
' creates the temporary folder, reads the HerramientasServidor setting, and loads the file-type
' combo for the current identity and owner type, so IdTipoPropietario must be set before it runs.
' CargarControles masks the password box and clears the stored password.
Imports Recursos.Comun.ControlErrores
Imports Recursos.ModuloArchivos.AccesoDatos
Imports General.Declaraciones
Imports Recursos.Comun.ControlMensajes
Partial Public Class ArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Password input box; CargarControles sets it to hide its characters.
    ''' </summary>
    Protected WithEvents uxtxtContraseña As Recursos.LabelText

    '************************
    ' Declaraciones
    '************************





    '************************
    ' Propiedades
    '************************

    Property RutaDestino() As String
        Get
            Return sRutaDestino
        End Get
        Set(ByVal Value As String)
            sRutaDestino = Value
        End Set
    End Property

    Property NombreArchivo() As String
        Get
            Return sNombreArchivo
        End Get
        Set(ByVal Value As String)
            sNombreArchivo = Value
        End Set
    End Property

    Property ModoGuardado() As Recursos.ModuloArchivos.TipoModoGuardado
        Get
            Return tModoGuardado
        End Get
        Set(ByVal Value As Recursos.ModuloArchivos.TipoModoGuardado)
            tModoGuardado = Value
        End Set
    End Property

    Property ModoGuardadoEnabled() As Boolean
        Get
            Return bModoGuardadoEnabled
        End Get
        Set(ByVal value As Boolean)
            bModoGuardadoEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' The value is always stored, but it reaches the dialog only when non-empty.
    ''' </summary>
    Property FiltroOpendialog() As String
        Get
            Return sFiltroOpenDialog
        End Get
        Set(ByVal Value As String)
            sFiltroOpenDialog = Value
            ' An empty string leaves the dialog's current filter in place rather than clearing it.
            If Value <> "" Then
                uxOpenFileDialog.Filter = Value
            End If
        End Set
    End Property

    Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property

    Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

    Property NombrePropietario() As String
        Get
            Return sNombrePropietario
        End Get
        Set(ByVal value As String)
            sNombrePropietario = value
        End Set
    End Property

    Property AnchoMaximo() As Integer
        Get
            ' Assigning to the property name sets the return value, the same as Return;
            ' AltoMaximo, AutoReducir and TamanoMaximo work the same way.
            AnchoMaximo = iAnchoMaximo
        End Get
        Set(ByVal value As Integer)
            iAnchoMaximo = value
        End Set
    End Property

    Property AltoMaximo() As Integer
        Get
            AltoMaximo = iAltoMaximo
        End Get
        Set(ByVal value As Integer)
            iAltoMaximo = value
        End Set
    End Property

    Property AutoReducir() As Boolean
        Get
            AutoReducir = bAutoReducir
        End Get
        Set(ByVal value As Boolean)
            bAutoReducir = value
        End Set
    End Property

    Property TamanoMaximo() As Decimal
        Get
            TamanoMaximo = dTamanoMaximo
        End Get
        Set(ByVal value As Decimal)
            dTamanoMaximo = value
        End Set
    End Property


    Property CadenaIdsPropietario() As String
        Get
            Return sCadenaIdsPropietario
        End Get
        Set(ByVal value As String)
            sCadenaIdsPropietario = value
        End Set
    End Property

    Property CadenaNombresPropietario() As String
        Get
            Return sCadenaNombresPropietario
        End Get
        Set(ByVal value As String)
            sCadenaNombresPropietario = value
        End Set
    End Property

    ReadOnly Property LabelTextNombre() As Recursos.LabelText
        Get
            Return uxtxtNombre
        End Get
    End Property

    ReadOnly Property LabelTextArchivo() As Recursos.LabelText
        Get
            Return uxtxtArchivoOrigen
        End Get
    End Property


    Property VersionPrincipal() As Integer
        Get
            Return iVersionPrincipal
        End Get
        Set(ByVal value As Integer)
            iVersionPrincipal = value
        End Set
    End Property


    Property VersionSecundaria() As Integer
        Get
            Return iVersionSecundaria
        End Get
        Set(ByVal value As Integer)
            iVersionSecundaria = value
        End Set
    End Property

    Property IdArchivoPadre() As Integer
        Get
            Return iIdArchivoPadre
        End Get
        Set(ByVal value As Integer)
            iIdArchivoPadre = value
        End Set
    End Property

    ReadOnly Property CheckBoxEliminarArchivoOrigen() As CheckBox
        Get
            Return uxchkEliminarArchivoOrigen
        End Get
    End Property

    Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
        Get
            Return iIdCampoEspecificoTipoPropietarioArchivosTipos
        End Get
        Set(ByVal value As Integer)
            iIdCampoEspecificoTipoPropietarioArchivosTipos = value
        End Set
    End Property

    Property VerModoCopiadoArchivo() As Boolean
        Get
            Return bVerModoCopiadoArchivo
        End Get
        Set(ByVal value As Boolean)
            bVerModoCopiadoArchivo = value
        End Set
    End Property

    Property VerModoAccesoDirecto() As Boolean
        Get
            Return bVerModoAccesoDirecto
        End Get
        Set(ByVal value As Boolean)
            bVerModoAccesoDirecto = value
        End Set
    End Property

    Property VerModoCarpetaTrabajo() As Boolean
        Get
            Return bVerModoCarpetaTrabajo
        End Get
        Set(ByVal value As Boolean)
            bVerModoCarpetaTrabajo = value
        End Set
    End Property

    Property IdTipoArchivo() As Integer
        Get
            Return iIdTipoArchivo
        End Get
        Set(ByVal value As Integer)
            iIdTipoArchivo = value
        End Set
    End Property

    ''' <summary>
    ''' This setting and GuardarDirectamente are never both True through these setters: either one
    ''' set to True clears the other.
    ''' </summary>
    Property AbrirOpenFileDialogDirectamente() As Boolean
        Get
            Return bAbrirOpenFileDialogDirectamente
        End Get
        Set(ByVal Value As Boolean)

            bAbrirOpenFileDialogDirectamente = Value
            ' Setting False changes only this flag, so both flags can end up False.
            If Value = True Then
                bGuardarDirectamente = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mirrors AbrirOpenFileDialogDirectamente: setting True clears that flag, and setting False
    ''' leaves it unchanged.
    ''' </summary>
    Property GuardarDirectamente() As Boolean
        Get
            Return bGuardarDirectamente
        End Get
        Set(ByVal Value As Boolean)
            bGuardarDirectamente = Value
            If Value = True Then
                bAbrirOpenFileDialogDirectamente = False
            End If
        End Set
    End Property

    Property DireccionWeb() As String
        Get
            Return sDireccionWeb
        End Get
        Set(ByVal value As String)
            sDireccionWeb = value
        End Set
    End Property

    Property ServidorFtp() As String
        Get
            Return sServidorFtp
        End Get
        Set(ByVal value As String)
            sServidorFtp = value
        End Set
    End Property

    Property UsuarioFtp() As String
        Get
            Return sUsuarioFtp
        End Get
        Set(ByVal value As String)
            sUsuarioFtp = value
        End Set
    End Property

    Property ContrasenaFtp() As String
        Get
            Return sContrasenaFtp
        End Get
        Set(ByVal value As String)
            sContrasenaFtp = value
        End Set
    End Property

    ''' <summary>
    ''' Runs before the form is filled. Errors here are logged and not rethrown, so the form can
    ''' still open with the combo not loaded.
    ''' </summary>
    Public Overrides Sub PreInicializacion()

        Dim sBanderaHerramientasServidor As String

        Try

            ' My.Computer.FileSystem.CreateDirectory does nothing if the folder already exists, so
            ' calling it on every open is harmless.
            My.Computer.FileSystem.CreateDirectory(sCarpetaTemporalArchivos)

            sBanderaHerramientasServidor = ComunGeneral.Datos.CargaValorConfiguracion("HerramientasServidor")

            ' Only the exact text "1" turns server tools on. For example, Nothing, "", "0" or
            ' "true" all leave bHerramientasServidor False.
            If Not String.IsNullOrEmpty(sBanderaHerramientasServidor) Then
                If sBanderaHerramientasServidor = "1" Then
                    bHerramientasServidor = True
                Else
                    bHerramientasServidor = False
                End If
            Else
                bHerramientasServidor = False
            End If

            ' The query parameters must be set before CargaDatos, because the combo's load uses
            ' them.
            uxcmbTipoArchivo.AutoCargarDatos = True

            uxcmbTipoArchivo.ParametrosSelect.Parametros.Item("@IdIdentidadConAcceso").Value = Recursos.Declaraciones.GLOBAL_IdIdentidad
            ' Reads the field as it is at this moment. If IdTipoPropietario was never set, the
            ' combo loads for owner type 0.
            uxcmbTipoArchivo.ParametrosSelect.Parametros.Item("@IdTipoPropietario").Value = iIdTipoPropietario
            uxcmbTipoArchivo.CargaDatos()

        Catch ex As Exception

            ' Any failure, such as the configuration read or a missing parameter name, skips the
            ' remaining steps. For example, if the setting read throws, the file-type combo is
            ' never loaded.
            Log(ex, Me)

        End Try


    End Sub

    ''' <summary>
    ''' Returns an empty table with no columns, so the base form gets no rows from this form.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

        Try

            ' The cast throws if the inner control is not a TextBox; that exception is logged, and
            ' the password is then not cleared.
            CType(uxtxtContraseña.TextBox, TextBox).UseSystemPasswordChar = True

            ' Clears any password left from earlier use each time the controls load.
            sContraseña = String.Empty

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

End Class
