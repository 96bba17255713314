''' <summary>
''' Runs after the base constructor, so every value set here overrides the defaults of
''' Archivos2ModiForm.
''' </summary>
Public Class Archivos2ReducidoModiForm
    Inherits Archivos2ModiForm

    Public Sub New()
        MyBase.New()

        ' Each group below is set through a With block on an inherited property object, so only
        ' the members named here change and the rest keep the base form's values.
        With Me.PropiedadesVisuales
            .ModoGuardadoDeshabilitado = True
            ' These properties point at this form's own controls.
            .CheckBoxEliminarArchivoOrigen = Me.uxchkEliminarArchivoOrigen
            .LabelTextArchivo = uxtxtArchivoOrigen
            .LabelTextNombre = uxtxtNombre
        End With
        With Me.PropiedadesImagenes
            ' Both size limits are zero and AutoReducir is False, so this form asks for no
            ' automatic image reduction.
            .AltoMaximo = 0
            .AnchoMaximo = 0
            .AutoReducir = False
        End With
        ' All three work modes are made visible.
        With Me.PropiedadesModosTrabajoVisibles
            .VerModoAccesoDirecto = True
            .VerModoCarpetaTrabajo = True
            .VerModoCopiadoArchivo = True
        End With
        With Me.PropiedadesVarias
            .FiltroOpenDialog = ""
            .TamanoMaximoArchivoBytes = 0
            .GuardarDirectamente = False
            ' Saving is not direct, but the open-file dialog is set to appear immediately.
            .AbrirOpenFileDialogDirectamente = True
            .HabilitarReconocerTextoArchivo = True
        End With
        With Me.PropiedadesDatos
            'Datos
            .IdTipoPropietario = 0
            .IdPropietario = 0
            .IdCampoEspecificoTipoPropietarioArchivosTipos = 0
            .NombreArchivo = ""
            .NombrePropietario = ""
            .CadenaIdsArchivosInsertados = ""
            'Datos Busqueda
            .CadenaIdsPropietario = "0"
            .CadenaNombresPropietario = ""
            .IdArchivoPadre = 0
            .VersionPrincipal = 0
            .VersionSecundaria = 0
            .IdTipoArchivo = 0
        End With
    End Sub

End Class
