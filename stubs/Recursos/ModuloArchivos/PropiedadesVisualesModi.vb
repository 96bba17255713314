Namespace ModuloArchivos
    ''' <summary>The controls of a file's edit screen that other code fills or reads.</summary>
    Public Class PropiedadesVisualesModi
        Public Property LabelTextArchivo As LabelText
        Public Property LabelTextNombre As LabelText
        Public Property CheckBoxEliminarArchivoOrigen As CheckBox
        Public Property ModoGuardadoDeshabilitado As Boolean
    End Class
End Namespace
