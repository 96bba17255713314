Partial Public Class FiltroBuscar
    Public Enum TipoCargadoDatos
        Abajo
        AccesoDirecto
        AlAbrirPadreYSeleccion
        AlDarFoco
        Asincrono
        Automatico
        Bajo_demanda
        Buscando
        Campo
        CargaDemandaMemoria
        CargaDiferida
        CargaManual
        CargadoAlInicio
        CargarADemanda
        DataSource
        Diferido
        Dinamico
        Enlazado
        Inmediata
        Manual
        Ninguna
        Ninguno
        No
        Parametros
        Por_Interaccion_Usuario
        Predeterminado
        Seleccionable
        SelectEstandar
        SelectSinTop
        Texto_Boton_F4
        clienteProveedor
        soloCarga
        uno_por_uno
    End Enum
End Class
