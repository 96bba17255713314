' Enumerations of the framework's screens, with the values that the screens name.
Namespace Comun
    Partial Public Module ControlUX
        ' Each screen names the actions in its own words: the names of one action share its value.
        Public Enum TipoAccionEstandarFormulario
            Nuevo
            Insertar = Nuevo
            Ver
            Modificacion
            Eliminar
            Eliminacion = Eliminar
            Eliminación = Eliminar
            Borrado = Eliminar
        End Enum

        ' How an edit screen was opened; the names of one way share its value. Opened by default is opened
        ' for a new record (the screens save a new record's links when TipoApertura is Normal, that is 0).
        Public Enum TipoAperturaFormularioModificacion
            Defecto
            Normal = Defecto
            Apertura = Defecto
            Alta = Defecto
            Add = Alta
            Anadiendo = Alta
            Añadir = Alta
            Creacion = Alta
            Inserccion = Alta
            Nuevo = Alta
            NuevoFormulario = Alta
            Modificacion
            ModificacionNueva = Alta
            Modificando = Modificacion
            Modificar = Modificacion
            ModificarRegistroEnlazado = Modificacion
            ModiFormulario
            ListadoPrincipal
        End Enum

        ' Which colour of a row is painted: its text, or its background (CType(1, TipoColor) is the background).
        Public Enum TipoColor
            TextoLetra
            [Default] = TextoLetra
            Fondo
            FondoGrid = Fondo
            TextoFondo = Fondo
            Alternar
        End Enum

        Public Enum CadenaArgs
            BUSCAR_MAYOR_QUE
            BUSCAR_MENOR_QUE
            BuscarporCualquierParte
            COMPARACION_CONTIENE
            COMPARACION_EXACTA
            CadenaCompleta
            CadenaCompletaCI
            ComenzarPor
            Comienza
            ComienzaPor
            ComienzeConTexto
            Como
            CompStartWith
            Comparacion
            Contenga
            Contiene
            ContieneCadena
            ContieneStr
            Contiene_Como
            Cualquiera
            Cultura
            Empiece
            Empieza
            Entre_2_Cadenas
            Equal
            Igual
            IgualA
            IgualQue
            Indistinto
            IniciaCon
            Inicio
            [LIKE]
            Mayor
            MayorOIgual
            Nada
            Normal
            NumeroAño
            PorComienzo
            Similar
            StartsWith
            TipoComparacionCadena
            Todo
            esLaMismaCadenaDe
            [Nothing]
        End Enum

        Public Enum ComprobarSeguridadFormulario
            Sf
        End Enum

        ''' <summary>The colours of the application's style.</summary>
        Public Class EstiloPersonalizadoAplicacion
            Public Shared Property ColorFondoButton As Color = SystemColors.Control
            Public Shared Property ColorFondoTopToolStripPanel As Color = SystemColors.Control
        End Class

        Public Enum ExpansionFilas
            Expandir
            Grupo_Expandido = Expandir
            Agrupar
            Colapsar = Agrupar
            Grupo_Contraido = Agrupar
        End Enum

        ' Which rows of a grid a list is made of: the selected ones, or all.
        Public Enum FormaSeleccion
            Seleccionados
            Todos
        End Enum

        ' The side of a list screen where its files panel is docked.
        Public Enum AnclarArchivosForm
            Left
        End Enum

        Public Enum VersionFormulario
            None
            Normal
            SDI_LISTADO
            V2
        End Enum

        Public Enum MetodoFormato
            Ajustarcabeceras
            Automatico
            ColorFila
            Columnas
            Completo
            Concatenar
            DefinirLocale
            FormatoRapido
            Manual
            NumericoConSeparador
            colorearTipoDato
        End Enum

        Public Enum ModoSeleccionLista
            Ascendente
            Asignar
            [Auto]
            AutoSeleccion
            Automatica
            BASICA
            Borracho
            CLAVE
            Cadena
            Coincidencias
            Combo
            ComboBox
            Combo_FlechaAbajo
            Contiene
            ControldeTexto
            CualquierTecla
            DataTable
            [Default]
            Delimitada
            Desactivada
            Descripcion
            Diccionario
            Enlace
            Escribe
            Fila
            Horizontal
            Id
            IdMenosUno
            Identificador
            InteractuaConBD
            ItemData
            Libre
            Lista
            Manual
            Miembro
            MiembroValor
            MostrarValor
            NONE
            Nada
            Ninguna
            Ninguno
            NoAsignarAutomaticamente
            NoBloquear
            NoDefinido
            NoMultiple
            NombreDescripcion
            Normal
            PorTexto
            PorValor
            Por_Id
            PrimerElemento
            Rapida
            Seleccion
            SeleccionFijo
            Seleccionada
            Seleccionar
            SelectedValue
            Siempre
            Simple
            SinSeleccion
            SoloLectura
            SoloLista
            [String]
            TODOS
            Teclado
            Teclado_y_raton
            Texto
            TextoExacto
            TextoSelecionadoElementoActual
            TextoSelecionadoValorAnterior
            TodosLosRegistros
            UnicaSeleccion
            Unico
            Uno
            ValorMiembroValor
            poValueSelectedValue
            todaslasfilas
        End Enum

        ' A failed check has three names; a value that only fails the suggested pattern is a suggestion.
        Public Enum ResultadoValidacionGrid
            OK
            ValidacionReal
            Incorrecto = ValidacionReal
            Invalido = ValidacionReal
            ValidacionSugerencia
        End Enum

        Public Enum TipoAccesoDatosFormulario
            ' Screens that set none work through their stored procedures.
            StoredProcedure
            Acceso_a_datos_sin_DataSet
            AccessProgress
            Completo
            Consulta
            DatosEnlazados
            Directo
            Escritura
            Estandar
            GalvaraAccesoDatos
            Grupos
            Independiente
            LINQ
            LaPropiaIntefaz
            ListaYDetalle
            Multitabla
            NINGUNO
            NoAternaPermisos
            Personalizado
            PriorizadoControles
            SinAcceso
            SinDatos
            SinDefinicion
            SinTransacciones
            SoloEdicion
            SoloUnRegistro
            TableAdapter
            TipoConSPPersonalizadosConSQLGalvara
            TipoModIn
            Todos
            TodosControlesEnlazadosSinTabla
            sp
            ' The single-table screens' name for it, and the files screen's.
            TablaÚnica = StoredProcedure
            TipoConSPGeneralesConSQLGalvara = StoredProcedure
        End Enum

        Public Enum TipoActualizacionGrid
            DeleteRegistroExterno
            Eliminación
            NoActualizar
            Normal
        End Enum

        ' The kind of change made to a list screen's grid, under the two names the screens give it.
        Public Enum Actualizaciones
            NoDefinido = -1
            Nuevo
            Modificar
            Eliminar
        End Enum

        Public Enum TipoActualizacionGridEnum
            ActualizaciónDesconocida = -1
            Alta
            Modificación
            Borrado
        End Enum

        Public Enum TipoPosicionInsercionRegistros
            Frente
        End Enum
    End Module
End Namespace
