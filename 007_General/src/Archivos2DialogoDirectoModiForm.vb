''' <summary>
''' Configures the inherited file form to work as a direct pick-a-file dialog, all inside the
''' constructor, which fills the base class's property groups one after another. Save mode is turned
''' off, images are not limited or reduced, and only the file-copy work mode is shown. The open-file
''' dialog is set to appear at once. Every data identifier is reset to zero or empty, except
''' CadenaIdsPropietario, which starts as "0".
''' </summary>
Public Class Archivos2DialogoDirectoModiForm
    Inherits Archivos2ModiForm



#Region " Constructores "

    Public Sub New()
        MyBase.New()
        With PropiedadesVisuales
            .ModoGuardadoDeshabilitado = True
            ' Hands this form's own controls to the base class so it can read and fill them
            ' itself.
            .CheckBoxEliminarArchivoOrigen = uxchkEliminarArchivoOrigen
            .LabelTextArchivo = uxtxtArchivoOrigen
            .LabelTextNombre = uxtxtNombre

        End With

        With PropiedadesImagenes
            .AltoMaximo = 0
            .AnchoMaximo = 0
            .AutoReducir = False
        End With

        With PropiedadesModosTrabajoVisibles
            .VerModoAccesoDirecto = False
            .VerModoCarpetaTrabajo = False
            .VerModoCopiadoArchivo = True
        End With

        With PropiedadesVarias
            .FiltroOpenDialog = ""
            .TamanoMaximoArchivoBytes = 0
            .GuardarDirectamente = False
            .AbrirOpenFileDialogDirectamente = True 'OJO
            .HabilitarReconocerTextoArchivo = False

        End With

        With PropiedadesDatos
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


#End Region

End Class
