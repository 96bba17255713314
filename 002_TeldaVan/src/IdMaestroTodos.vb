''' <summary>Ids that a list screen gives its edit screen instead of a record's.</summary>
Public Enum IdMaestroTodos
    ''' <summary>A new record: the edit screens take Id 0 as one.</summary>
    NuevoPadre = 0
End Enum
