''' <summary>Where a contract's insert or change comes from (IdTipoOrigenInsert / IdTipoOrigenUpdate).</summary>
Public Enum TipoOrigen
    ''' <summary>Made by hand in this desktop program, as the contract's edit screen saves it.</summary>
    Manual = RecursosCF.ComunCF.Datos.TipoOrigenContrato.AplicacionEscritorio
End Enum
