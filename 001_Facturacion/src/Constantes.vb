Imports RecursosCF.ComunCF.Datos

''' <summary>The values the invoicing screens name that nothing defined: the entity types invoiced,
''' the training periods (month and quarter types of the definitions table) and the levels of the
''' rows of the contracts to invoice.</summary>
Friend Module Constantes
    Public Const TIPO_ENTIDAD_CLIENTE As Integer = TipoEntidad.Cliente
    Public Const TIPO_ENTIDAD_ASESORIA As Integer = TipoEntidad.Asesoria
    Public Const TIPO_ENTIDAD_EMPRESA_COLABO As Integer = TipoEntidad.EmpresaColaboradora
End Module

Friend Enum TiposPeriodosFormacion
    Enero = TipoMes.Enero
    Diciembre = TipoMes.Diciembre
    PrimerTrimestre = TipoTrimestre.Primero
    SegundoTrimestre = TipoTrimestre.Segundo
    TercerTrimestre = TipoTrimestre.Tercero
    CuartoTrimestre = TipoTrimestre.Cuarto
End Enum

''' <summary>Level of a row of the contracts to invoice: an entity's row starts its invoice and the
''' contracts' rows under it are its lines.</summary>
Friend Enum EntidadADesglosar
    Contrato = 0
    Entidad = 2
End Enum
