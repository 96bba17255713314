''' <summary>Options of the image processing screen: scan subfolders too, move the files once saved.</summary>
Public Class ProcesarImagenesConfiguracionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Each checkbox has a fixed Location and AutoSize; y values 12, 38 and 70 stack the two
    ''' options and then the button row.
    ''' </summary>
    Friend WithEvents uxchkIncluirSubdirectorios As New CheckBox With {.Name = "uxchkIncluirSubdirectorios", .Text = "Incluir subdirectorios", .AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents uxchkMoverArchivosAlFinalizar As New CheckBox With {.Name = "uxchkMoverArchivosAlFinalizar", .Text = "Mover los archivos a Procesados al finalizar", .AutoSize = True, .Location = New Point(12, 38)}
    Friend WithEvents uxbtnGuardar As New Button With {.Name = "uxbtnGuardar", .Text = "Guardar", .Location = New Point(12, 70)}
    Friend WithEvents uxbtnSalir As New Button With {.Name = "uxbtnSalir", .Text = "Salir", .Location = New Point(96, 70)}

    ''' <summary>
    ''' PostInicializacion copies these into the checkboxes and GuardarOtrosDatos copies them back,
    ''' so they hold the caller's values before editing and the chosen ones after saving.
    ''' </summary>
    Property IncluirSubdirectorios As Boolean
    Property MoverArchivosAlFinalizar As Boolean

    Public Sub New()
        Text = "Configuración"
        ClientSize = New Size(300, 105)
        Controls.AddRange({uxchkIncluirSubdirectorios, uxchkMoverArchivosAlFinalizar, uxbtnGuardar, uxbtnSalir})
        BotonGuardar = uxbtnGuardar
        BotonSalir = uxbtnSalir
    End Sub

    ''' <summary>
    ''' Values assigned to the properties before this runs appear on screen; later changes to the
    ''' properties do not reach the checkboxes.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        uxchkIncluirSubdirectorios.Checked = IncluirSubdirectorios
        uxchkMoverArchivosAlFinalizar.Checked = MoverArchivosAlFinalizar
    End Sub

    ''' <summary>
    ''' The only place checkbox states flow back; until it runs, both properties keep the values
    ''' they had when the form opened.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        IncluirSubdirectorios = uxchkIncluirSubdirectorios.Checked
        MoverArchivosAlFinalizar = uxchkMoverArchivosAlFinalizar.Checked
    End Sub
End Class
