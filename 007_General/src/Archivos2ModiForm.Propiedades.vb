' Sets up the file-editing form before it is shown. The constructor first builds the designer
' controls, then fills five settings bags with defaults and binds the name and file-path controls
' into the visual bag. Callers may replace any bag, or set Archivos, through the public properties
' before PreInicializacion runs. That method creates the temporary folder, reads the server-tools
' setting, loads the file-type combo and, in application 2, the OCR text. It also raises the
' shared connection timeout to 300 after saving the previous value. CargarControles masks the
' password box, and CargarDatos returns an empty table.
Imports Recursos
Imports System.Windows.Forms

Imports General.ComunGeneral.Otros
Imports General.ComunGeneral.Datos
Imports System.Data.SqlClient
Imports System.IO
Imports itextsharp.text.pdf

Imports Recursos.Comun
Imports Recursos.Declaraciones
Imports Recursos.calculosFecha

Imports Recursos.ModuloArchivos.MoGalvara
Imports Recursos.ModuloArchivos.AccesoFicheros
Imports Recursos.ModuloArchivos.BFile
Imports General.ComunGeneral.Formularios

Partial Public Class Archivos2ModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Password entry; CargarControles switches its inner TextBox to system password characters.
    ''' </summary>
    Protected WithEvents uxtxtContraseña As Recursos.LabelText
    Protected WithEvents uxTabControl As System.Windows.Forms.TabControl
    Protected Friend WithEvents uxchkEliminarArchivoOrigen As System.Windows.Forms.CheckBox
    Protected Friend WithEvents uxtxtRutaDestino As Recursos.LabelText
    Protected Friend WithEvents uxbtnEscanear As System.Windows.Forms.Button
    Protected Friend WithEvents uxbtnExaminar As System.Windows.Forms.Button
    Protected Friend WithEvents uxtxtArchivoOrigen As Recursos.LabelText
    Protected Friend WithEvents uxcmbTipoArchivo As Recursos.LabelCombo
    Protected Friend WithEvents uxtxtNombre As Recursos.LabelText
    Protected Friend WithEvents uxchkIgualarNombre As System.Windows.Forms.CheckBox
    Protected Friend WithEvents uxnudVersionSecundaria As Recursos.LabelNumeric
    Protected Friend WithEvents uxnudVersionPrincipal As Recursos.LabelNumeric
    Protected Friend WithEvents uxbtnAbrir As System.Windows.Forms.Button
    Protected Friend WithEvents uxcmbModoTrabajo As Recursos.LabelCombo
    Protected Friend WithEvents uxcmbModoGuardado As Recursos.LabelCombo
    Protected Friend WithEvents uxtxtDireccionFtp As Recursos.LabelText
    Protected Friend WithEvents uxchkReconocerTextoArchivo As Recursos.CheckBoxI
    Protected Friend WithEvents uxpckFechaModificacionRegistro As Recursos.LabelDate
    Protected Friend WithEvents uxpckFechaCreacionRegistro As Recursos.LabelDate
    Protected Friend WithEvents uxpckFechaModificacionArchivo As Recursos.LabelDate
    Protected Friend WithEvents uxpckFechaCreacionArchivo As Recursos.LabelDate
    Protected Friend WithEvents uxtxtCadenaNombresPropietarios As Recursos.LabelText
    Protected Friend WithEvents uxpckFechaValidez As Recursos.LabelDate
    Protected Friend WithEvents uxchkConFechaValidez As Recursos.CheckBoxI

    ''' <summary>
    ''' Viewer form whose events this class can handle through WithEvents.
    ''' </summary>
    Private WithEvents myVisualizador As VisualizadorForm
    '2011 - Add - Herramientas servidor
    Private WithEvents myHerramientasServidor As New Comun.HerramientasServidor

    '--------------------------------------------------------------------------------------------------------
    '2011 - Prevenir error en edicion - Marca si el archivo es modificado
    '--------------------------------------------------------------------------------------------------------    
    Private bArchivoModificado As Boolean = False
    ''' <summary>
    ''' Record-state flags that start False.
    ''' </summary>
    Private bNuevoRegistro As Boolean = False
    Private bGuardarRegistro As Boolean = False

    '--------------------------------------------------------------------------------------------------------
    '2012 - OPTIMIZAR OCR - Marca si el archivo ha sido escaneado
    '--------------------------------------------------------------------------------------------------------
    Dim bScaneado As Boolean = False

    '--------------------------------------------------------------------------------------------------------    
    Private WithEvents myGestorArchivos As Recursos.ModuloArchivos.GestorArchivos2
    ''' <summary>
    ''' Second file manager, kept apart from myGestorArchivos so upload events can be handled
    ''' separately.
    ''' </summary>
    Private WithEvents myGestorArchivosSubida As Recursos.ModuloArchivos.GestorArchivos2
    Private WithEvents TesteoArchivo As Recursos.ModuloArchivos.TesteadorArchivos
    ''' <summary>
    ''' Text controls gathered for task-type fields; the list starts empty and is filled elsewhere
    ''' in the class.
    ''' </summary>
    Private myListCamposTipoTarea As New List(Of LabelText)
    Private sDescripcionArchivo As String
    'OCR
    '-----------------------
    'Campos Tipo Tarea
    '-----------------------
    Private bCargando As Boolean = True
    ''' <summary>
    ''' Specific fields for the current record; starts empty.
    ''' </summary>
    Private myListCampos As New List(Of CamposEspecificos)
    '-----------------------
    'Eliminar Archivo temporal o carpeta temporal
    '-----------------------
    Private bEliminarArchivoRutaDestino As Boolean = False
    ''' <summary>
    ''' Flags that start False, paired with the temporary-file and temporary-folder cleanup noted
    ''' above.
    ''' </summary>
    Private bEliminarCarpetaRutaDestino As Boolean = False

    Private myPropiedadesImagenes As New Recursos.ModuloArchivos.PropiedadesImagenes
    Private myPropiedadesModosTrabajoVisibles As New Recursos.ModuloArchivos.PropiedadesModosTrabajoVisibles
    Private myPropiedadesVisuales As New Recursos.ModuloArchivos.PropiedadesVisualesModi
    Private myPropiedadesDatos As New Recursos.ModuloArchivos.PropiedadesDatosModi
    Private myPropiedadesVarias As New Recursos.ModuloArchivos.PropiedadesVariasModi
    ''' <summary>
    ''' Tracks whether the viewer is showing; starts False.
    ''' </summary>
    Private bVisualizadorVisible As Boolean = False

    ''' <summary>
    ''' Modificar tiempo espera conexion
    ''' </summary>        
#Region " Tiempo Espera "
    ''' <summary>
    ''' Holds the connection timeout in effect at construction; PreInicializacion reads it again
    ''' just before overwriting the shared value with 300.
    ''' </summary>
    Private iTiempoEspera As Integer = Recursos.Comun.Conexion.TiempoEspera
#End Region

    ''' <summary>
    ''' Each bag property swaps the whole object. A replacement takes effect only for code that
    ''' reads the field after the swap.
    ''' </summary>
    Public Property PropiedadesImagenes() As Recursos.ModuloArchivos.PropiedadesImagenes
        Get
            Return myPropiedadesImagenes
        End Get
        Set(ByVal value As Recursos.ModuloArchivos.PropiedadesImagenes)
            myPropiedadesImagenes = value
        End Set
    End Property

    Public Property PropiedadesModosTrabajoVisibles() As Recursos.ModuloArchivos.PropiedadesModosTrabajoVisibles
        Get
            Return myPropiedadesModosTrabajoVisibles
        End Get
        Set(ByVal value As Recursos.ModuloArchivos.PropiedadesModosTrabajoVisibles)
            myPropiedadesModosTrabajoVisibles = value
        End Set
    End Property

    ''' <summary>
    ''' Replacing this bag after construction drops the control links set in New, unless the caller
    ''' sets them on the new object. PreInicializacion reads LabelTextArchivo from it, so that
    ''' property must not be left Nothing.
    ''' </summary>
    Public Property PropiedadesVisuales() As Recursos.ModuloArchivos.PropiedadesVisualesModi
        Get
            Return myPropiedadesVisuales
        End Get
        Set(ByVal value As Recursos.ModuloArchivos.PropiedadesVisualesModi)
            myPropiedadesVisuales = value
        End Set
    End Property

    Public Property PropiedadesDatos() As Recursos.ModuloArchivos.PropiedadesDatosModi
        Get
            Return myPropiedadesDatos
        End Get
        Set(ByVal value As Recursos.ModuloArchivos.PropiedadesDatosModi)
            myPropiedadesDatos = value
        End Set
    End Property

    Public Property PropiedadesVarias() As Recursos.ModuloArchivos.PropiedadesVariasModi
        Get
            Return myPropiedadesVarias
        End Get
        Set(ByVal value As Recursos.ModuloArchivos.PropiedadesVariasModi)
            myPropiedadesVarias = value
        End Set
    End Property

    ''' <summary>
    ''' A non-empty value here makes PreInicializacion hide the single-file inputs and tick
    ''' uxchkIgualarNombre, so it must be set before that method runs.
    ''' </summary>
    Public Property Archivos As String

    Public Sub New()

        ' Llamada necesaria para el Diseñador Windows Forms.
        InitializeComponent()

        ' This must run after InitializeComponent, because the controls are Nothing until then.
        ' LabelTextArchivo is the same uxtxtArchivoOrigen control that PreInicializacion checks
        ' for an existing source file.
        With myPropiedadesVisuales
            .ModoGuardadoDeshabilitado = True
            .CheckBoxEliminarArchivoOrigen = uxchkEliminarArchivoOrigen
            .LabelTextArchivo = uxtxtArchivoOrigen
            .LabelTextNombre = uxtxtNombre
        End With

        ' The image limits start at zero and automatic reduction starts off; callers override them
        ' through PropiedadesImagenes.
        With myPropiedadesImagenes
            .AltoMaximo = 0
            .AnchoMaximo = 0
            .AutoReducir = False
        End With

        ' By default only the file-copy working mode is visible.
        With myPropiedadesModosTrabajoVisibles
            .VerModoAccesoDirecto = False
            .VerModoCarpetaTrabajo = False
            .VerModoCopiadoArchivo = True
        End With


        With myPropiedadesVarias
            .FiltroOpenDialog = ""
            .TamanoMaximoArchivoBytes = 0
            .GuardarDirectamente = False
            .AbrirOpenFileDialogDirectamente = False
            .HabilitarReconocerTextoArchivo = True
        End With

        ' All IDs and versions start at zero and all names start empty, except
        ' CadenaIdsPropietario, which starts as "0".
        With myPropiedadesDatos
            .IdTipoPropietario = 0
            .IdPropietario = 0
            .IdCampoEspecificoTipoPropietarioArchivosTipos = 0
            .NombreArchivo = ""
            .NombrePropietario = ""
            .CadenaIdsArchivosInsertados = ""
            .CadenaIdsPropietario = "0"
            .CadenaNombresPropietario = ""
            .IdArchivoPadre = 0
            .VersionPrincipal = 0
            .VersionSecundaria = 0
            .IdTipoArchivo = 0
        End With
    End Sub


    Public Overrides Sub PreInicializacion()
        Try
            '2011 - Eliminar error - Carpeta Temporal Archivos
            My.Computer.FileSystem.CreateDirectory(sCarpetaTemporalArchivos)
            '2011 - Add - Controlar si se quiere utilizar herramientas servidor*
            Dim sResultado = CargaValorConfiguracion("HerramientasServidor")
            ' Only the exact setting "1" turns server tools on; a missing, empty or any other
            ' value leaves them off.
            If Not String.IsNullOrEmpty(sResultado) AndAlso sResultado = "1" Then
                bHerramientasServidor = True
            Else
                bHerramientasServidor = False
            End If

            If myPropiedadesDatos.IdTipoPropietarioCargarTiposArchivos <> 0 Then
                ' A non-zero IdTipoPropietarioCargarTiposArchivos takes priority over the owner
                ' type. For example, 5 and 3 load the file types for 5; 0 and 3 load them for 3.
                uxcmbTipoArchivo.ParametrosSelect.Parametros("@IdTipoPropietario").Value = myPropiedadesDatos.IdTipoPropietarioCargarTiposArchivos
            Else
                uxcmbTipoArchivo.ParametrosSelect.Parametros("@IdTipoPropietario").Value = myPropiedadesDatos.IdTipoPropietario
            End If

            uxcmbTipoArchivo.AutoCargarDatos = True
            uxcmbTipoArchivo.ParametrosSelect.Parametros("@IdIdentidadConAcceso").Value = GLOBAL_IdIdentidad
            ' Both query parameters must be set before this call, because it loads the combo
            ' immediately with their current values.
            uxcmbTipoArchivo.CargaDatosAhora()

            uxchkReconocerTextoArchivo.Visible = False

            ' In application 2 the first OCR row for this record's Id fills uxtxtOcr. A null
            ' result or zero rows disposes the OCR tab instead. Other applications skip both
            ' steps.
            If GLOBAL_IdAplicacion = 2 Then
                myDataTableOcr = Recursos.Comun.Datos.Select("up_ArchivosOcr_Select", "@IdArchivo", Me.Id)
                If Not myDataTableOcr Is Nothing AndAlso myDataTableOcr.Rows.Count > 0 Then
                    PonerValor(myDataTableOcr.Rows(0).Item("Texto"), uxtxtOcr)

                Else
                    uxTabPageOcr.Dispose()
                End If
            End If

            ' The timeout is a shared setting, so the current value is saved before it is set to
            ' 300. This keeps the earlier value available to put back later.
            iTiempoEspera = Recursos.Comun.Conexion.TiempoEspera
            Conexion.TiempoEspera = 300
            '----------------------------
            'Si hay archivo origen no se pide que se modifique el archivo
            '----------------------------
            If myPropiedadesVisuales.LabelTextArchivo.Valor <> String.Empty Then bArchivoModificado = True

            ' A non-empty Archivos hides the single-file controls, because files come from that
            ' list rather than from a chosen path. Archivos set to Nothing or an empty string
            ' leaves them visible.
            If Not Archivos Is Nothing AndAlso Archivos.Length > 0 Then
                uxtxtArchivoOrigen.Visible = False
                uxbtnAbrir.Visible = False
                uxbtnEscanear.Visible = False
                uxtxtNombre.Visible = False
                uxchkIgualarNombre.Checked = True

                uxbtnAbrir.Visible = False
            End If
        Catch ex As Exception
            ' Any exception is logged and swallowed, so the steps after the failing one are
            ' skipped. For example, a failure before the timeout lines leaves the timeout
            ' unchanged.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub


    Public Overrides Sub CargarControles()
        Try
            ' The password characters are masked and the stored password is cleared each time the
            ' controls load, so no earlier value carries over.
            uxtxtContraseña.TextBox.UseSystemPasswordChar = True
            sContraseña = String.Empty
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try


    End Sub

    ''' <summary>
    ''' Returns a new table with no rows or columns. This form does not load its grid data through
    ''' this path.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

End Class
