Option Explicit On
Option Strict On

Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos
Imports Recursos.Documentos
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Public Class SegmentacionForm

    ' Regiones de Windows Form Designer
#Region " Windows Form Designer generated code "

#End Region

    ' Rutinas del sistema para el formulario. 
#Region " Formulario "


    Public Overrides Sub PreInicializacion()
    End Sub

#End Region

    ' Rutinas heredadas de GalvaraFormMant. (ControlUX.FormMante)
#Region " Rutinas de GalvaraFormMant "

    ' Estabelecer los manejadores para las acciones de los botones.
    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base setup runs first, and the handlers below then replace whatever each button's
        ' Tag held.
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)
    End Sub

    ' Rellena el array del filtro que se va a aplicar.
    ' "cadenaFiltrado" es la descripción del filtro a utilizar en el Grid.
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    ' Carga los datos del registro principal.
    ' Def: Carga los datos del formulario (Registro principal). Esta función carga los datos y 
    ' guarda la información del registro principal que puede utilizarse en la función 
    ' "DespuesCargarDatos" en el caso de cargar información para un subformulario (FormMant/FormMante)
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Returns Nothing for every id, so no main record is loaded here.
        Return Nothing
    End Function

    ' Rutina que se ejecuta después de "CargarDatos".
    Public Overrides Sub DespuesCargarDatos()
    End Sub

    ' Rutina que personaliza la eliminación de un registro.
    ' La ventaja de personalizar la eliminación es que el id de eliminación
    ' es proporcionado en tipo entero.
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always True, so this form adds no check before a delete.
        Return True
    End Function

    ' Rutina que sustituye a la función "Eliminar" del formulario
    ' principal.
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

    ''' <summary>
    ''' The same form type serves every action because tipoAccion is never read, and each call
    ''' builds a new instance.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim frm As New SegmentacionModiForm()
        Return frm
    End Function

#End Region

End Class
