' Shared data-access helpers for a Windows Forms client. The enums hold database lookup IDs, and
' the loaders pass them to stored procedures. Most loaders come as a family of public overloads
' that forward to one private worker taking both a ComboBox and a ListBox. The worker runs the
' query, binds the result to whichever control was given, with the ComboBox winning if both are,
' and always returns the DataTable. CreaDocumento chains three inserts and feeds the ID produced
' by the first into the other two. The Globe region reads the export configuration row and uses
' its directory to drop rows already exported as XML, or to warn about missing settings.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Namespace ComunCF
''' <summary>
''' Holds only shared members and no fields, so no state is kept between calls. Every query goes
''' through the unqualified Select, SelectRegistro and Execute calls brought in by the imported
''' namespaces, except CargaModulos, which builds its own SqlCommand.
''' </summary>
Public Class Datos

#Region " Enumeraciones "

#Region "Tipos de definicion"
    Public Enum TipoDefinicion
        'Estos ID de los tipos de definicion, hacen referencia a la tabla de claves foraneas
        DocumentoIdentificacion = 4
        ''' <summary>
        ''' Values are not consecutive (4, 5, 8, 7, 9 ...), so always convert by name and never by
        ''' position or arithmetic.
        ''' </summary>
        Sexo = 5
        TipoPersonal = 8
        TipoPropietario = 7
        TipoDelegacionInem = 9
        TipoDirectorio = 10
        TipoDocumento = 11
        EstadoSolicitudSobrePrefranqueado = 12
        TipoProveedor = 13
        TipoMaterial = 14
        TipoPeriodicidad = 15
        TipoContrato = 16
        ModalidadDocente = 18
        TipoCliente = 19
        TipoContactoAsesoria = 20
        TipoCentroFormacion = 21
        OrigenContrato = 22
        Envios = 23
        Meses = 24
        Trimestres = 25
        TipoContactoComercial = 26
        TipoTarifaFacturacionAsesoria = 27
        TipoProveedorFacturacion = 28
        TipoUnidad = 29

        'Modalidad (Presencial, a Distancia, etc)
        TipoModalidad = 30

        'Nombres con los que llaman los formularios de Facturacion, TeldaVan, Materiales y TutorizacionAlumnos
        Sexos = Sexo
        ''' <summary>
        ''' Each alias takes the value of the member it names. For example, Sexos, TipoSexo and Sexo
        ''' all evaluate to 5, so CargaTipos(combo, TipoSexo) and CargaTipos(combo, Sexo) run the
        ''' identical query.
        ''' </summary>
        TipoSexo = Sexo
        TipoDocumentoIdentificacion = DocumentoIdentificacion
        TiposDocumentoIdentificacion = DocumentoIdentificacion
        TiposDocumentoIdentificacionPersonas = DocumentoIdentificacion
        Tipo_Tipo_Documento_Identificacion = DocumentoIdentificacion
        TiposPersonal = TipoPersonal
        TipoDelegacionInemCF = TipoDelegacionInem
        Documentos = TipoDocumento
        TiposMateriales = TipoMaterial
        TipoContratoFormacion = TipoContrato
        TipoModalidadDocencia = ModalidadDocente
        Envio = Envios
        Mes = Meses
        Mensual = Meses
        MesesDelAño = Meses
        CF_Meses = Meses
        MesesCompletoYVacio = Meses
        TrimestresDelAño = Trimestres
        TiposTrimestres = Trimestres
        Cuatrimestral = Trimestres
        CF_Cuatrimestres = Trimestres
        CuatrimestresCompletoYVacio = Trimestres
        _TipoEntidadContactoComercial = TipoContactoComercial
        'Definiciones de entidades: la lista de tipos de entidad que carga cada una
        Cliente = TipoCliente
        EmpresasCliente = TipoCliente
        TipoEntidadCliente = TipoCliente
        Clientes_Basic_Pyme = TipoCliente
        EmpresasProveedoras = TipoProveedor
        TipoEntidadProveedor = TipoProveedor
        Proveedores_Basic_Pyme = TipoProveedor
        Asesoria = TipoProveedor
        Asesorias = TipoProveedor
        EmpresaColaboradora = TipoProveedor
        FacturacionTarifasEmpresasColaboradoras = TipoProveedor
        PrescriptorFormacion = TipoProveedor
        EntidadesImpac = TipoProveedor
        CentroFormacion = TipoCentroFormacion
        CentrosFormacion = TipoCentroFormacion
        Formacion = TipoCentroFormacion
        TipoEntidadCentroEstudio = TipoCentroFormacion
        ''' <summary>
        ''' Año through BIC take 31 to 35, continuing after TipoModalidad at 30.
        ''' </summary>
        Año = 31
        Empresa = 32
        Persona = 33
        EntidadOrigen = 34
        BIC = 35
        'La lista de proveedores, que no abre ningún llamador (las de asesorías, empresas colaboradoras y prescriptores son TipoProveedor)
        Proveedor = 36
        'Tipo de propietario de los datos de contacto de una entidad (TipoPropietario.Entidades)
        Entidades = 18
        'Tipos de personal (TipoPersonal)
        _PersonalComercial = 27
        ''' <summary>
        ''' _PersonalComercial above is 27, the same value as TipoTarifaFacturacionAsesoria, and
        ''' Entidades is 18, the same as ModalidadDocente. Either name in each pair loads the same
        ''' list. Converting such a value back to a name can yield either member.
        ''' </summary>
        _PersonalConsultor = 201
        _PersonalCoordinador = 202
    End Enum
#End Region

#Region "Documento identificación"

    ''' <summary>
    ''' Separate from the TipoDefinicion member of the same name: that member is 4, a list ID, while
    ''' this enum holds individual item IDs. NIF is an alias evaluating to 11, the same as DNI.
    ''' </summary>
    Public Enum TipoDocumentoIdentificacion
        DNI = 11
        CIF = 12
        Pasaporte = 13
        NIE = 17
        NIF = DNI
        Cedula = 203
        NombramientoDeTutor = 204
        NumeroSeguridadSocial = 205
    End Enum

#End Region

#Region " Tipos de entidades "

    Public Enum TipoEntidad
        ProveedorEmpresa = 16
        ProveedorAsesoria = 41
        ProveedorTransportista = 42
        ClienteEmpresa = 74
        CentroFormacion = 80
        Cliente = ClienteEmpresa
        EntidadCliente = ClienteEmpresa
        Proveedor = ProveedorEmpresa
        EmpresaColaboradora = ProveedorEmpresa
        EmpresasColaboradoras = ProveedorEmpresa
        Empresas_Colaboradoras = ProveedorEmpresa
        Asesoria = ProveedorAsesoria
        Asesorias = ProveedorAsesoria
        Prescriptor = 206
        Alumno = 207
        Comercial = 208
        ContactoComercialConsultoria = 209
        EntidadOrigen = 210
        SociedadParticipada = 211
        AICO = 212
        RecluscoSocialLibertas = 213
    End Enum

#End Region

#Region " Tipos de propietarios "

    ''' <summary>
    ''' Owner-type values for file-related records. They are kept separate from TipoPropietario, so
    ''' their numbers do not overlap its members.
    ''' </summary>
    Public Enum TiposPropietariosArchivos
        ImportacionesArchivos = 71
        TiposImportacionArchivos = 72
    End Enum

    Public Enum TiposPropietariosCamposEspecificos
        TipoArchivo = 1
    End Enum


    Public Enum TipoPropietario
        Entidades = 18
        Alumnos = 19
        ContratosFormacion = 20
        ConveniosColectivos = 21
        OcupacionesProfesionales = 37
        DocumentacionInformacionGeneral = 86 '2008-04-03: Revisado, para cumplir especificaciones re-modeladas.
        Entidad = Entidades
    End Enum
#End Region

#Region " Tipos de directorios "

    ''' <summary>
    ''' Item IDs inside the TipoDelegacionInem list. Oficina is an alias for OficinaEmpleo (30).
    ''' </summary>
    Public Enum TipoDelegacionInem
        DelegacionProvincial = 29
        OficinaEmpleo = 30
        InstitutoSocialMarina = 31
        CentroNacionalFormacionOcupacional = 32
        CentroFormacionOcupacional = 33
        Oficina = OficinaEmpleo
    End Enum

#End Region

#Region " Tipos de documentos "

    Public Enum TipoDocumento
        ProgramaFormativo = 36
        CertificadoProfesionalidad = 38
        Legislacion = 84
        CentroFormacion = 85
        OcupacionProfesionalPF = ProgramaFormativo
        OcupacionProfesionalCP = CertificadoProfesionalidad
    End Enum
#End Region

#Region " Tipos de contratos "

    ''' <summary>
    ''' The values are not a sequence: Prorroga1 is 61 but Prorroga2 is 72, so a renewal number
    ''' cannot be computed by adding to Nuevo. ContratoInicialBonificable is 60, the same as Nuevo.
    ''' </summary>
    Public Enum TipoContrato

        Nuevo = 60
        Prorroga1 = 61
        Prorroga2 = 72
        ContratoInicialBonificable = Nuevo

    End Enum

#End Region

#Region " Tipos de origen contrato "

    ''' <summary>
    ''' The first three values are consecutive (81 to 83). ModificarEventos and SolicitudBaja sit in
    ''' the 2xx range that other enums here also use, each number distinct.
    ''' </summary>
    Public Enum TipoOrigenContrato
        AplicacionEscritorio = 81
        PaginaWeb = 82
        ServicioWeb = 83
        ModificarEventos = 214
        SolicitudBaja = 215
    End Enum

#End Region

#Region " Tipos de periodicidad "

    ''' <summary>
    ''' Mensual and Trimestral are 54 and 57, not consecutive, and Asesoria and Transporte sit in
    ''' the 2xx range.
    ''' </summary>
    Public Enum TipoPeriodicidad
        Mensual = 54
        Trimestral = 57
        Asesoria = 216
        Transporte = 217
    End Enum


#End Region

#Region " Tipos de profesores "

    Public Enum TipoPersonal
        TecnicoGestion = 23
        ServiciosGenerales = 24
        Tutor = 25
        Docente = 26
        Comercial = 27 '2008-01-31
        DirectorCF = 28 '2008-07-24
        Tipo_Personal_Tutor = Tutor
        Tipo_Personal_Profesor = Docente
    End Enum

#End Region

#Region " Tipos de periodos "

    ''' <summary>
    ''' Quarters run consecutively, so quarter n maps to 104 + n; for example, Tercero (3) is 107.
    ''' </summary>
    Public Enum TipoTrimestre
        Primero = 105
        Segundo = 106
        Tercero = 107
        Cuarto = 108
    End Enum

    ''' <summary>
    ''' Months run consecutively from 93, so month n maps to 92 + n; for example, Marzo (3) is 95
    ''' and Diciembre (12) is 104.
    ''' </summary>
    Public Enum TipoMes
        Enero = 93
        Febrero = 94
        Marzo = 95
        Abril = 96
        Mayo = 97
        Junio = 98
        Julio = 99
        Agosto = 100
        Septiembre = 101
        Octubre = 102
        Noviembre = 103
        Diciembre = 104
    End Enum

#End Region

#Region " Orígenes de impresión "

    ''' <summary>
    ''' Print-origin IDs for the two XML reports.
    ''' </summary>
    Public Enum OrigenImpresion
        InformeXMLClientes = 50
        InformeXMLProveedores = 51
    End Enum

#End Region

#Region " Tipos de envíos "

    ''' <summary>
    ''' Semestre1 to Semestre4 are 87 to 90, and PrimerEnvio follows at 91.
    ''' </summary>
    Public Enum TipoEnvio
        Semestre1 = 87
        Semestre2 = 88
        Semestre3 = 89
        Semestre4 = 90
        PrimerEnvio = 91
    End Enum

#End Region

#Region " Tipos de modalidad docente "

    ''' <summary>
    ''' A different ID set from TipoModalidad below: Presencial is 70 here but 135 there, so the two
    ''' enums' values are not interchangeable.
    ''' </summary>
    Public Enum TipoModalidadDocenciaCentroFormacion
        Presencial = 70
        Distancia = 71
    End Enum

#End Region

#Region " Tipos de modalidad "

    ''' <summary>
    ''' Item IDs of the TipoDefinicion.TipoModalidad list (30), consecutive from 135.
    ''' </summary>
    Public Enum TipoModalidad
        Presencial = 135
        Distancia = 136
        Mixta = 137
        Teleformacion = 138
    End Enum

#End Region

#Region " Tipos de tarifas de facturación asesorías "

    ''' <summary>
    ''' Item IDs for how an advisory's fee is computed, either by percentage or by tier.
    ''' </summary>
    Public Enum TipoTarifaFacturacionAsesoria
        Porcentaje = 125
        Tramo = 126
    End Enum

#End Region

#Region " Tipos de entidades proveedoras facturación "

    ''' <summary>
    ''' These IDs (130 to 132) differ from the TipoEntidad values for the same kinds of entity (for
    ''' example, Asesoria is 41 there), so do not mix them.
    ''' </summary>
    Public Enum TipoEntidadProveedoraFacturacion
        Asesoria = 130
        EntidadColaboradora = 131
        Prescriptor = 132
    End Enum

#End Region

#End Region

#Region " Funciones de ComunRecursosCF "


    ''' <summary>
    ''' Creates a document row, tags it with a document type and links it to an owner, in that
    ''' order. The order matters because the second and third inserts need the ID produced by the
    ''' first. The directory must already exist, since only its ID is passed. Each insert is a
    ''' separate Execute with no transaction opened here, so an exception in a later step leaves the
    ''' earlier rows in place. Returns the new document ID.
    ''' </summary>
    Public Shared Function CreaDocumento(ByVal nombreDocumento As String, ByVal idDirectorio As Integer, ByVal nombreArchivo As String, _
                                         ByVal extensionArchivo As String, ByVal idTipoDocumento As TipoDocumento, ByVal idPropietario As Integer, _
                                         ByVal idTipoPropietario As TipoPropietario) As Integer
        'Secuencia de guardado:
        '1. Seleccionar primero el directorio. (Usando el channel.)

        '2. Crear el documento
        Dim gp As New GestorParametros

        ' Each procedure gets a fresh parameter set, so parameters of one insert are not sent to
        ' the next.
        gp = New GestorParametros
        ' Seeded with 0 as InputOutput. The procedure writes the new document's identity back into
        ' this parameter, and that value is read after Execute.
        gp.Add("@IdDocumento", 0, ParameterDirection.InputOutput)
        gp.Add("@IdDirectorio", idDirectorio)
        gp.Add("@Nombre", nombreDocumento)
        ' The description is always stored as an empty string. Only the name, file name and
        ' extension come from the caller.
        gp.Add("@Descripcion", "")
        gp.Add("@NombreArchivo", nombreArchivo)
        gp.Add("@ExtensionArchivo", extensionArchivo)
        ' The same GLOBAL_IdIdentidad value is sent to all three inserts.
        gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
        Execute("up_cf_Documentos_Insert", gp)
        ' Reads the output value back through the dictionary view of the parameter set, keyed by
        ' parameter name. CInt raises an exception if the procedure leaves the value as DBNull.
        Dim idDocumento As Integer = CInt(DirectCast(gp, Dictionary(Of String, SqlParameter)).Item("@IdDocumento").Value)

        '3. Crear el tipo de documento
        gp = New GestorParametros
        ' The new type-link ID comes back in this output parameter but is not read; only the
        ' document ID is returned.
        gp.Add("@IdDocumentoTipo", 0, ParameterDirection.InputOutput)
        gp.Add("@IdDocumento", idDocumento)
        gp.Add("@IdTipoDocumento", CInt(idTipoDocumento))
        gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
        Execute("up_cf_Documentos_Tipos_Insert", gp)

        '4. Asignar el documento al propietario
        gp = New GestorParametros
        ' Likewise, the owner-link ID written here is not read. Callers that need it must query
        ' up_cf_Documentos_Propietarios_Select, which is what CargaDocumentosPropietarios does.
        gp.Add("@IdDocumentoPropietario", 0, ParameterDirection.InputOutput)
        gp.Add("@IdDocumento", idDocumento)
        gp.Add("@IdPropietario", idPropietario)
        gp.Add("@IdTipoPropietario", CInt(idTipoPropietario))
        gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
        Execute("up_cf_Documentos_Propietarios_Insert", gp)

        ' This is the document's own ID, not the IdDocumentoPropietario that
        ' CargaDocumentosPropietarios binds as the control value.
        Return idDocumento

    End Function

#Region "Carga Módulos"

    ''' <summary>
    ''' Runs up_ac_Modulo_Select with a hand-built command and no parameters. SqlDataAdapter.Fill
    ''' opens the connection if it is closed and closes it again afterwards, but leaves an
    ''' already-open connection open.
    ''' </summary>
    Public Shared Function CargaModulos() As DataTable

        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim cmd As New SqlCommand
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "up_ac_Modulo_Select"
        cmd.Connection = GLOBAL_Conexion.CogeConexion

        da.SelectCommand = cmd
        da.Fill(dt)
        Return dt

    End Function

#End Region

#Region "Carga Configuraciones"


    ''' <summary>
    ''' Looks up one configuration row by name and returns its Valor column as text; a DBNull value
    ''' becomes an empty string through ToString. CargaPaises converts the result with CInt, so a
    ''' non-numeric value under PaisPorDefecto raises an InvalidCastException there.
    ''' </summary>
    Public Shared Function CargaValorConfiguracion(ByVal nombre As String) As String

        Dim gp As New GestorParametros
        gp.Add("@Nombre", nombre)
        Dim dr As DataRow = SelectRegistro("up_cf_Configuracion_Select", gp)
        Dim Valor As String = dr.Item("Valor").ToString
        Return Valor

    End Function

#End Region

#Region "Carga Tipos"

    ''' <summary>
    ''' Shared worker for the CargaTipos overloads. The control parameters are ByRef but are never
    ''' reassigned; only properties of the passed control change. If both controls are given, only
    ''' the ComboBox is bound.
    ''' </summary>
    Private Shared Function CargaTipos(ByRef comboBox As ComboBox, ByRef listBox As ListBox, _
                                       ByVal tipo As TipoDefinicion) As DataTable
        'up_cf_Tipos_Select
        Dim dt As DataTable = [Select]("up_cf_Tipos_Select", _
         "@IdTipoDefinicion", CInt(tipo))
        'Tipo (Delegación InemA, Entidad, etc).
        'Centro.

        If Not comboBox Is Nothing Then
            ' DisplayMember and ValueMember are set before DataSource, so the control binds
            ' straight to the Nombre and IdTipo columns instead of first showing each row's
            ' default text.
            comboBox.DisplayMember = "Nombre"
            comboBox.ValueMember = "IdTipo"
            comboBox.DataSource = dt

            ' The first row is selected only when rows exist, because setting SelectedIndex to 0
            ' on an empty list throws ArgumentOutOfRangeException. An empty result leaves the
            ' control with no selection.
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If

        ElseIf Not listBox Is Nothing Then

            ' BeginUpdate and EndUpdate suspend ListBox repainting while the binding properties
            ' change. The selection is made after EndUpdate.
            listBox.BeginUpdate()
            listBox.DisplayMember = "Nombre"
            listBox.ValueMember = "IdTipo"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        ' The table is returned even when a control was bound, so callers can read other columns
        ' or rows without running the query again.
        Return dt

    End Function

    Public Shared Function CargaTipos(ByRef comboBox As ComboBox, ByVal tipo As TipoDefinicion) As _
        DataTable
        Return CargaTipos(comboBox, Nothing, tipo)
    End Function

    Public Shared Function CargaTipos(ByRef listBox As ListBox, ByVal tipo As TipoDefinicion) As _
        DataTable
        Return CargaTipos(Nothing, listBox, tipo)
    End Function

    ''' <summary>
    ''' No control: runs the query and returns the table only.
    ''' </summary>
    Public Shared Function CargaTipos(ByVal tipo As TipoDefinicion) As DataTable
        Return CargaTipos(Nothing, Nothing, tipo)
    End Function

#End Region

#Region "Carga Alumnos"

    ''' <summary>
    ''' Sends an empty parameter set, so up_cf_Alumnos_Select is called unfiltered. The control
    ''' shows NombreCompleto and uses IdAlumno as its value.
    ''' </summary>
    Private Shared Function CargaAlumnos(ByRef comboBox As ComboBox, ByRef listBox As ListBox) As _
        DataTable

        Dim gp As New GestorParametros
        Dim dt As DataTable = [Select]("up_cf_Alumnos_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "NombreCompleto"
            comboBox.ValueMember = "IdAlumno"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "NombreCompleto"
            listBox.ValueMember = "IdAlumno"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaAlumnos(ByRef comboBox As ComboBox) As DataTable

        Return CargaAlumnos(comboBox, Nothing)

    End Function

    Public Shared Function CargaAlumnos(ByRef listBox As ListBox) As DataTable

        Return CargaAlumnos(Nothing, listBox)

    End Function

    Public Shared Function CargaAlumnos() As DataTable

        Return CargaAlumnos(Nothing, Nothing)

    End Function

#End Region

#Region "Cargar provincias"

    Private Shared Function CargaProvincias(ByRef comboBox As ComboBox, ByRef listBox As ListBox, ByVal asignadaAEntidad As TipoPregunta, ByVal idEntidad As Integer) As DataTable

        Dim dt As DataTable
        Dim gp As New GestorParametros
        If asignadaAEntidad <> TipoPregunta.No_se_aplica Then
            ' The enum value itself is passed, not converted with CInt as the other enum
            ' parameters in this class are.
            gp.Add("@AsignadaAEntidad", asignadaAEntidad)
        End If
        If idEntidad <> -1 Then
            gp.Add("@IdEntidad", idEntidad)
        End If
        dt = [Select]("up_cf_Provincias_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "Nombre"
            comboBox.ValueMember = "IdProvincia"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "Nombre"
            listBox.ValueMember = "IdProvincia"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaProvincias(ByRef comboBox As ComboBox) As DataTable
        ' An Integer argument selects the idEntidad overloads and a TipoPregunta argument selects
        ' the asignadaAEntidad ones. No public overload sets both filters together.
        Return CargaProvincias(comboBox, Nothing, TipoPregunta.No_se_aplica, -1)
    End Function

    Public Shared Function CargaProvincias(ByRef comboBox As ComboBox, ByVal asignadaAEntidad As TipoPregunta) As DataTable
        Return CargaProvincias(comboBox, Nothing, asignadaAEntidad, -1)
    End Function

    Public Shared Function CargaProvincias(ByRef comboBox As ComboBox, ByVal idEntidad As Integer) As DataTable
        Return CargaProvincias(comboBox, Nothing, TipoPregunta.No_se_aplica, idEntidad)
    End Function

    Public Shared Function CargaProvincias(ByRef listBox As ListBox) As DataTable
        Return CargaProvincias(Nothing, listBox, TipoPregunta.No_se_aplica, -1)
    End Function

    Public Shared Function CargaProvincias(ByRef listBox As ListBox, ByVal asignadaAEntidad As TipoPregunta) As DataTable
        Return CargaProvincias(Nothing, listBox, asignadaAEntidad, -1)
    End Function

    Public Shared Function CargaProvincias(ByRef listBox As ListBox, ByVal idEntidad As Integer) As DataTable
        Return CargaProvincias(Nothing, listBox, TipoPregunta.No_se_aplica, idEntidad)
    End Function

    Public Shared Function CargaProvincias() As DataTable
        Return CargaProvincias(Nothing, Nothing, TipoPregunta.No_se_aplica, -1)
    End Function

    Public Shared Function CargaProvincias(ByVal asignadaAEntidad As TipoPregunta) As DataTable
        Return CargaProvincias(Nothing, Nothing, asignadaAEntidad, -1)
    End Function

    Public Shared Function CargaProvincias(ByVal idEntidad As Integer) As DataTable
        Return CargaProvincias(Nothing, Nothing, TipoPregunta.No_se_aplica, idEntidad)
    End Function


#End Region

#Region "Carga Paises"

    ''' <summary>
    ''' Like the other loaders, except that the initial selection can come from configuration. When
    ''' seleccionarPaisPorDefecto is True and the table has rows, the control's value is set to the
    ''' IdPais stored under PaisPorDefecto; otherwise the first row is selected.
    ''' </summary>
    Private Shared Function CargaPaises(ByRef comboBox As ComboBox, ByRef listBox As ListBox, _
                                        ByVal seleccionarPaisPorDefecto As Boolean) As DataTable
        Dim dt As DataTable = [Select]("up_cf_Paises_Select")

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "Nombre"
            comboBox.ValueMember = "IdPais"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                If seleccionarPaisPorDefecto Then
                    ' The configuration lookup runs only on this branch, so an empty country
                    ' table, or passing False, avoids the extra query.
                    comboBox.SelectedValue = CInt(CargaValorConfiguracion("PaisPorDefecto"))
                Else
                    comboBox.SelectedIndex = 0
                End If
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "Nombre"
            listBox.ValueMember = "IdPais"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                If seleccionarPaisPorDefecto Then
                    listBox.SelectedValue = CInt(CargaValorConfiguracion("PaisPorDefecto"))
                Else
                    listBox.SelectedIndex = 0
                End If
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaPaises(ByRef comboBox As ComboBox, ByVal seleccionarPaisPorDefecto As Boolean) As DataTable
        Return CargaPaises(comboBox, Nothing, seleccionarPaisPorDefecto)
    End Function
    Public Shared Function CargaPaises(ByRef comboBox As ComboBox) As DataTable
        ' The overloads without the flag pass True, so the configured default country is
        ' preselected unless the caller asks otherwise.
        Return CargaPaises(comboBox, Nothing, True)
    End Function

    Public Shared Function CargaPaises(ByRef listBox As ListBox, ByVal seleccionarPaisPorDefecto As Boolean) As DataTable
        Return CargaPaises(Nothing, listBox, seleccionarPaisPorDefecto)
    End Function
    Public Shared Function CargaPaises(ByRef listBox As ListBox) As DataTable
        Return CargaPaises(Nothing, listBox, True)
    End Function

    Public Shared Function CargaPaises(ByVal seleccionarPaisPorDefecto As Boolean) As DataTable
        Return CargaPaises(Nothing, Nothing, seleccionarPaisPorDefecto)
    End Function
    Public Shared Function CargaPaises() As DataTable
        Return CargaPaises(Nothing, Nothing, True)
    End Function

#End Region

#Region "Carga directorios"

    ''' <summary>
    ''' Lists every directory row and shows its Direccion column. CogeDirectorioPrincipal calls the
    ''' same procedure with a filter.
    ''' </summary>
    Private Shared Function CargaDirectorios(ByRef comboBox As ComboBox, ByRef listBox As ListBox) As DataTable

        Dim dt As DataTable = [Select]("up_cf_Directorios_Select")
        'Cargamos los combos
        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "Direccion"
            comboBox.ValueMember = "IdDirectorio"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "Direccion"
            listBox.ValueMember = "IdDirectorio"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaDirectorios(ByRef comboBox As ComboBox) As DataTable

        Return CargaDirectorios(comboBox, Nothing)

    End Function

    Public Shared Function CargaDirectorios(ByRef listBox As ListBox) As DataTable

        Return CargaDirectorios(Nothing, listBox)

    End Function

    Public Shared Function CargaDirectorios() As DataTable

        Return CargaDirectorios(Nothing, Nothing)

    End Function

#End Region

#Region "Carga documentos asociados a propietarios"

    ''' <summary>
    ''' All three filters are always sent; there is no sentinel here. The bound value is
    ''' IdDocumentoPropietario, the owner-link row's ID, not IdDocumento, so a caller needing the
    ''' document itself must read that column from the selected row.
    ''' </summary>
    Private Shared Function CargaDocumentosPropietarios(ByRef comboBox As ComboBox, ByRef listBox As ListBox, ByVal idPropetario As Integer, ByVal tipoPropietario As TipoPropietario, ByVal idTipoDocumento As TipoDocumento) As DataTable

        Dim gp As New GestorParametros
        gp.Add("@IdPropietario", idPropetario)
        gp.Add("@IdTipoPropietario", CInt(tipoPropietario))
        gp.Add("@IdTipoDocumento", CInt(idTipoDocumento))

        Dim dt As DataTable = [Select]("up_cf_Documentos_Propietarios_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "Nombre"
            comboBox.ValueMember = "IdDocumentoPropietario"
            comboBox.DataSource = dt

            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If

        ElseIf Not listBox Is Nothing Then

            listBox.BeginUpdate()
            listBox.DisplayMember = "Nombre"
            listBox.ValueMember = "IdDocumentoPropietario"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaDocumentosPropietarios(ByRef comboBox As ComboBox, ByVal idPropetario As Integer, ByVal tipoPropietario As TipoPropietario, ByVal idTipoDocumento As TipoDocumento) As DataTable
        Return CargaDocumentosPropietarios(comboBox, Nothing, idPropetario, tipoPropietario, idTipoDocumento)
    End Function

    Public Shared Function CargaDocumentosPropietarios(ByRef listBox As ListBox, ByVal idPropetario As Integer, ByVal tipoPropietario As TipoPropietario, ByVal idTipoDocumento As TipoDocumento) As DataTable
        Return CargaDocumentosPropietarios(Nothing, listBox, idPropetario, tipoPropietario, idTipoDocumento)
    End Function

    Public Shared Function CargaDocumentosPropietarios(ByVal idPropetario As Integer, ByVal tipoPropietario As TipoPropietario, ByVal idTipoDocumento As TipoDocumento) As DataTable
        Return CargaDocumentosPropietarios(Nothing, Nothing, idPropetario, tipoPropietario, idTipoDocumento)
    End Function

#End Region

#Region " Carga Directorio Principal "

    Public Shared Function CogeDirectorioPrincipal() As DataTable

        Dim dt As DataTable = [Select]("up_cf_Directorios_Select", "@Principal", 1)
        Return dt

    End Function

#End Region

#Region "Carga Entidades"

    Private Shared Function CargaEntidades(ByRef comboBox As ComboBox, ByRef listBox As ListBox, ByVal tipo As TipoEntidad) As DataTable

        Dim dt As DataTable = [Select]("up_cf_Entidades_Select", "@IdTipoEntidad", CInt(tipo))
        'Tipo (Proveedor, Cliente, etc).
        'Centro.

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "NombreComercial"
            comboBox.ValueMember = "IdEntidad"
            comboBox.DataSource = dt

            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If

        ElseIf Not listBox Is Nothing Then

            listBox.BeginUpdate()
            listBox.DisplayMember = "NombreComercial"
            listBox.ValueMember = "IdEntidad"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaEntidades(ByRef comboBox As ComboBox, ByVal tipo As TipoEntidad) As DataTable
        Return CargaEntidades(comboBox, Nothing, tipo)
    End Function

    Public Shared Function CargaEntidades(ByRef listBox As ListBox, ByVal tipo As TipoEntidad) As DataTable
        Return CargaEntidades(Nothing, listBox, tipo)
    End Function

    Public Shared Function CargaEntidades(ByVal tipo As TipoEntidad) As DataTable
        Return CargaEntidades(Nothing, Nothing, tipo)
    End Function

#End Region

#Region "Carga CNAEs"

    ''' <summary>
    ''' Unfiltered list showing the CodigoYNombre column, with IdCnae as the value.
    ''' </summary>
    Private Shared Function CargaCnaes(ByRef comboBox As ComboBox, ByRef listBox As ListBox) As _
        DataTable

        Dim gp As New GestorParametros
        Dim dt As DataTable = [Select]("up_cf_Cnaes_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "CodigoYNombre"
            comboBox.ValueMember = "IdCnae"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "CodigoYNombre"
            listBox.ValueMember = "IdCnae"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaCnaes(ByRef comboBox As ComboBox) As DataTable

        Return CargaCnaes(comboBox, Nothing)

    End Function

    Public Shared Function CargaCnaes(ByRef listBox As ListBox) As DataTable

        Return CargaCnaes(Nothing, listBox)

    End Function

    Public Shared Function CargaCnaes() As DataTable

        Return CargaCnaes(Nothing, Nothing)

    End Function

#End Region

#Region "Carga Examenes"

    ''' <summary>
    ''' Unfiltered list of exams showing Nombre, with IdExamen as the value.
    ''' </summary>
    Private Shared Function CargaExamenes(ByRef comboBox As ComboBox, ByRef listBox As ListBox) As _
        DataTable

        Dim gp As New GestorParametros
        Dim dt As DataTable = [Select]("up_cf_Examenes_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "Nombre"
            comboBox.ValueMember = "IdExamen"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "Nombre"
            listBox.ValueMember = "IdExamen"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaExamenes(ByRef comboBox As ComboBox) As DataTable

        Return CargaExamenes(comboBox, Nothing)

    End Function

    Public Shared Function CargaExamenes(ByRef listBox As ListBox) As DataTable

        Return CargaExamenes(Nothing, listBox)

    End Function

    Public Shared Function CargaExamenes() As DataTable

        Return CargaExamenes(Nothing, Nothing)

    End Function

#End Region

#Region "Carga Materiales"

    ''' <summary>
    ''' Unfiltered list keyed by IdMaterial. The ComboBox branch displays the NombreCompleto column,
    ''' while the ListBox branch displays Nombre.
    ''' </summary>
    Private Shared Function CargaMateriales(ByRef comboBox As ComboBox, ByRef listBox As ListBox) As _
        DataTable

        Dim gp As New GestorParametros
        Dim dt As DataTable = [Select]("up_cf_Materiales_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "NombreCompleto"
            comboBox.ValueMember = "IdMaterial"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "Nombre"
            listBox.ValueMember = "IdMaterial"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaMateriales(ByRef comboBox As ComboBox) As DataTable

        Return CargaMateriales(comboBox, Nothing)

    End Function

    Public Shared Function CargaMateriales(ByRef listBox As ListBox) As DataTable

        Return CargaMateriales(Nothing, listBox)

    End Function

    Public Shared Function CargaMateriales() As DataTable

        Return CargaMateriales(Nothing, Nothing)

    End Function

#End Region

#Region "Carga Personal"

    Private Shared Function CargaPersonal(ByRef comboBox As ComboBox, ByRef listBox As ListBox, ByVal tipoPersonal As TipoPersonal) As DataTable

        Dim gp As New GestorParametros
        If tipoPersonal <> 0 Then
            gp.Add("@IdsTipoPersonal", CInt(tipoPersonal))
        End If
        Dim dt As DataTable = [Select]("up_cf_Personal_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "NombreCompleto"
            comboBox.ValueMember = "IdPersonal"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "NombreCompleto"
            listBox.ValueMember = "IdPersonal"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaPersonal(ByRef comboBox As ComboBox) As DataTable

        ' Passing 0 here loads every staff member regardless of type.
        Return CargaPersonal(comboBox, Nothing, 0)

    End Function
    Public Shared Function CargaPersonal(ByRef comboBox As ComboBox, ByVal tipoPersonal As TipoPersonal) As DataTable

        Return CargaPersonal(comboBox, Nothing, tipoPersonal)

    End Function


    Public Shared Function CargaPersonal(ByRef listBox As ListBox) As DataTable

        Return CargaPersonal(Nothing, listBox, 0)

    End Function
    Public Shared Function CargaPersonal(ByRef listBox As ListBox, ByVal tipoPersonal As TipoPersonal) As DataTable

        Return CargaPersonal(Nothing, listBox, tipoPersonal)

    End Function

    Public Shared Function CargaPersonal() As DataTable
        Return CargaPersonal(Nothing, Nothing, 0)
    End Function

    Public Shared Function CargaPersonal(ByVal tipoPersonal As TipoPersonal) As DataTable

        Return CargaPersonal(Nothing, Nothing, tipoPersonal)

    End Function


#End Region

#Region "Carga Docentes"

    Private Shared Function CargaDocentes(ByRef comboBox As ComboBox, ByRef listBox As ListBox, _
                                          ByVal idOcupacionProfesional As Integer) As DataTable

        Dim gp As New GestorParametros
        gp.Add("@IdsTipoPersonal", CInt(TipoPersonal.Docente))
        If idOcupacionProfesional <> 0 Then
            gp.Add("@IdOcupacionProfesional", idOcupacionProfesional)
        End If

        Dim dt As DataTable = [Select]("up_cf_Personal_Select", gp)

        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "NombreCompleto"
            comboBox.ValueMember = "IdPersonal"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "NombreCompleto"
            listBox.ValueMember = "IdPersonal"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaDocentes(ByRef comboBox As ComboBox) As DataTable
        Return CargaDocentes(comboBox, Nothing, 0)
    End Function

    Public Shared Function CargaDocentes(ByRef comboBox As ComboBox, ByVal idOcupacionProfesional As Integer) As DataTable
        Return CargaDocentes(comboBox, Nothing, idOcupacionProfesional)
    End Function

    Public Shared Function CargaDocentes(ByRef listBox As ListBox) As DataTable
        Return CargaDocentes(Nothing, listBox, 0)
    End Function

    Public Shared Function CargaDocentes(ByRef listBox As ListBox, ByVal idOcupacionProfesional As Integer) As DataTable
        Return CargaDocentes(Nothing, listBox, idOcupacionProfesional)
    End Function

    Public Shared Function CargaDocentes() As DataTable

        Return CargaDocentes(Nothing, Nothing, 0)

    End Function
    Public Shared Function CargaDocentes(ByVal idOcupacionProfesional As Integer) As DataTable

        Return CargaDocentes(Nothing, Nothing, idOcupacionProfesional)

    End Function

#End Region

#Region "Carga Ocupaciones Profesionales"

    ''' <summary>
    ''' Builds the occupation list, optionally restricted by the homologation flag. When a training
    ''' contract ID is given, it also guarantees that the contract's own occupation appears even if
    ''' the filter excluded it, so a form editing that contract can show its stored value.
    ''' </summary>
    Private Shared Function CargaOcupacionesProfesionales(ByRef comboBox As ComboBox, ByRef listBox As ListBox, ByVal homologacionTelrivel As Boolean, ByVal idContratoFormacion As Integer) As DataTable

        Dim gp As New GestorParametros
        ' @HomologacionTelrivel is sent only when homologacionTelrivel is True. False sends
        ' nothing, so it means no filter rather than a filter on 0.
        If homologacionTelrivel Then
            If homologacionTelrivel Then
                gp.Add("@HomologacionTelrivel", 1)
            Else
                gp.Add("@HomologacionTelrivel", 0)
            End If
        End If

        ' The query result is loaded before the contract check, so any appended row is added to
        ' this filtered table.
        Dim dt As DataTable = [Select]("up_cf_OcupacionesProfesionales_Select", gp)
        'Antes de seguir, comprobamos si existe el id de la ocupación profesional del contrato de formación.
        If idContratoFormacion <> 0 Then
            Dim drContratoFormacion As DataRow
            ' Skipped when idContratoFormacion is 0. Otherwise the contract row is read to learn
            ' its IdOcupacionProfesional.
            drContratoFormacion = SelectRegistro("up_cf_ContratosFormacion_Select", "@IdContratoFormacion", idContratoFormacion)

            ' Searches the loaded table for that ID, comparing it as text; Nothing means it is
            ' absent.
            Dim valor As DataRow = CompruebaValorRegistro(dt, "IdOcupacionProfesional", CStr(drContratoFormacion.Item("IdOcupacionProfesional")))

            If valor Is Nothing Then
                'No existe la id de la ocupación profesional, con lo cual la extraemos y la importamos
                Dim drOcupacionProfesional As DataRow = SelectRegistro("up_cf_OcupacionesProfesionales_Select", "@IdOcupacionProfesional", drContratoFormacion.Item("IdOcupacionProfesional"))
                ' ImportRow appends a copy of the fetched row at the end of the table. For
                ' example, if the filter returned occupations 3 and 5 and the contract uses 7, the
                ' table becomes 3, 5, 7. SelectedIndex 0 below still selects 3, not the contract's
                ' occupation; the caller must set SelectedValue itself.
                dt.ImportRow(drOcupacionProfesional)
            End If
        End If


        If Not comboBox Is Nothing Then
            comboBox.DisplayMember = "Nombre"
            comboBox.ValueMember = "IdOcupacionProfesional"
            comboBox.DataSource = dt
            If dt.Rows.Count <> 0 Then
                comboBox.SelectedIndex = 0
            End If
        ElseIf Not listBox Is Nothing Then
            listBox.BeginUpdate()
            listBox.DisplayMember = "Nombre"
            listBox.ValueMember = "IdOcupacionProfesional"
            listBox.DataSource = dt
            listBox.EndUpdate()
            If dt.Rows.Count <> 0 Then
                listBox.SelectedIndex = 0
            End If
        End If

        Return dt

    End Function

    Public Shared Function CargaOcupacionesProfesionales() As DataTable
        ' The overloads without a flag pass False and 0, so no homologation filter is sent and no
        ' contract occupation is added.
        Return CargaOcupacionesProfesionales(Nothing, Nothing, False, 0)
    End Function

    Public Shared Function CargaOcupacionesProfesionales(ByRef comboBox As ComboBox) As DataTable
        Return CargaOcupacionesProfesionales(comboBox, Nothing, False, 0)
    End Function

    Public Shared Function CargaOcupacionesProfesionales(ByRef comboBox As ComboBox, ByVal homologacionTelrivel As Boolean) As DataTable
        Return CargaOcupacionesProfesionales(comboBox, Nothing, homologacionTelrivel, 0)
    End Function

    Public Shared Function CargaOcupacionesProfesionales(ByRef comboBox As ComboBox, ByVal homologacionTelrivel As Boolean, ByVal idContratoFormacion As Integer) As DataTable
        Return CargaOcupacionesProfesionales(comboBox, Nothing, homologacionTelrivel, idContratoFormacion)
    End Function

    Public Shared Function CargaOcupacionesProfesionales(ByRef listBox As ListBox) As DataTable
        Return CargaOcupacionesProfesionales(Nothing, listBox, False, 0)
    End Function

    Public Shared Function CargaOcupacionesProfesionales(ByRef listBox As ListBox, ByVal homologacionTelrivel As Boolean) As DataTable
        Return CargaOcupacionesProfesionales(Nothing, listBox, homologacionTelrivel, 0)
    End Function

    Public Shared Function CargaOcupacionesProfesionales(ByRef listBox As ListBox, ByVal homologacionTelrivel As Boolean, ByVal idContratoFormacion As Integer) As DataTable
        Return CargaOcupacionesProfesionales(Nothing, listBox, homologacionTelrivel, idContratoFormacion)
    End Function

#End Region

#End Region

#Region "Globe"

    ''' <summary>
    ''' Coge el archivo de configuración del Globe y nos devuelve el directorio de los archivos exportados si se ha configurado
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CogerDirectorioXMLGlobe() As String
        ' Any failure, whether a missing setting, a directory that does not exist or an exception
        ' while reading, collapses to String.Empty. Callers therefore cannot tell these cases
        ' apart, and they test for the empty string.
        Try
            Dim unidatosConfiguracionExportacion As DataRow = SelectRegistro("up_cf_ConfiguracionesExportacion_Select") 'Ahora, seleccionamos los datos de configuración de la exportación
            If Not IsNullOrNothingOrEmpty(unidatosConfiguracionExportacion, "DirectorioArchivos") Then
                ' The directory must exist now, not merely be configured, for its path to be
                ' returned.
                If My.Computer.FileSystem.DirectoryExists(CStr(unidatosConfiguracionExportacion("DirectorioArchivos"))) Then
                    Return CStr(unidatosConfiguracionExportacion("DirectorioArchivos"))
                Else
                    Return String.Empty
                End If
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Dado un origen de datos, nos devuelve un nuevo origen de datos sin los registros cuyo campo id ya existe dentro de la ruta del Globe.
    ''' </summary>
    ''' <param name="prefijo">Prefijo para localizar el nombre de archivo en la ruta de códigos de exportación del globe. El nombre tiene que ser CODIGOENTIDAD-PREFIJO_CODIGOOBJETO.XML</param>
    ''' <param name="dataTable">DataTable que vamos a filtrar</param>
    ''' <param name="campoId">El campo de la relación que queremos coger del origen de datos</param>
    ''' <returns>Retorna un datatable igual que el origen de datos pero sin los registros que ya existen en el globe y que coinciden con el prefijo que pasamos</returns>
    ''' <remarks></remarks>
    Public Shared Function ComprobarSiExisteXMLGlobe(ByVal prefijo As String, ByRef dataTable As DataTable, ByVal campoId As String) As DataTable
        ' Returns a filtered copy and leaves the caller's table untouched, despite the ByRef
        ' parameter. Returns Nothing both when no export directory is available and when an
        ' exception occurs, so callers must check for Nothing before using the result.
        Try
            Dim rutaArchivos As String = CogerDirectorioXMLGlobe() 'Cogemos el directorio de los archivos exportados
            If rutaArchivos = String.Empty OrElse Not My.Computer.FileSystem.DirectoryExists(rutaArchivos) Then
                Return Nothing
            End If
            ' GetFiles lists only the top level of the directory, so XML files in subfolders are
            ' not considered.
            Dim listaArchivos() As String = System.IO.Directory.GetFiles(rutaArchivos) 'Cogemos todos los archivos que hay en ese directorio
            Dim fileName As System.IO.FileInfo 'Declaramos este objeto que nos va a servir para ir recorriendo los archivos XML
            Dim fila As DataRow
            'En primer lugar, almacenamos los registros originales en otro datatable
            Dim dtOrigen As DataTable = dataTable.Copy
            'Empezamos a recorrer el datatable origen de datos, registro a registro
            For i As Integer = dtOrigen.Rows.Count - 1 To 0 Step -1
                fila = dtOrigen.Rows.Item(i)
                ' Rows with a null or empty ID are kept, since there is no file name to match them
                ' against.
                If Not fila.IsNull(campoId) AndAlso CStr(fila(campoId)) <> String.Empty Then
                    For Each nombreArchivo As String In listaArchivos
                        fileName = New System.IO.FileInfo(nombreArchivo)
                        'Si es un archivo de XML
                        If fileName.Extension.ToLower = ".xml" Then
                            'Si el archivo contiene el prefijo de exportación del Globe para esa entidad
                            If fileName.Name.Contains(prefijo & "_") Then
                                'Y denttro del archivo aparece el identificador que estamos buscando
                                If System.IO.Path.GetFileNameWithoutExtension(fileName.Name).EndsWith(prefijo & "_" & CStr(fila(campoId)), System.StringComparison.Ordinal) Then
                                    'Eliminamos el registro de la lista que vamos a exportar.
                                    dtOrigen.Rows.RemoveAt(i)
                                    ' Leaves the file loop after the row is removed, so fila is
                                    ' not read again after its removal.
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' RemoveAt removes rows outright rather than marking them deleted. AcceptChanges then
            ' marks every remaining row Unchanged, discarding any Added or Modified states the
            ' copied rows carried.
            dtOrigen.AcceptChanges()
            Return dtOrigen

        Catch ex As Exception
            ' The exception is logged through ControlErrores.LogModulo and the method returns
            ' Nothing.
            ControlErrores.LogModulo(ex, False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Comprueba que existen los requisitos de exportación para el Globe y si no existe alguno avisa por pantalla.
    ''' </summary>
    ''' <returns>True o false dependiendo de si existen o no los campos.</returns>
    ''' <remarks></remarks>
    Public Shared Function ComprobarDatosExportacionGlobe() As Boolean
        ' Collects every problem into one text before showing a single message box, so the user
        ' sees all missing settings at once. The two directories must be set and must exist; the
        ' database name is only checked for being non-empty.
        Dim avisos As String = String.Empty
        Dim fila As DataRow 'Declaramos un datarow que nos va a servir para comprobar la configuración y los subdirectorios
        Try
            fila = SelectRegistro("up_cf_ConfiguracionesExportacion_Select") 'Ahora, seleccionamos los datos de configuración de la exportación
            ' An empty directory setting and an unreachable directory produce different warnings,
            ' and only one of the two can be added per field.
            If CogeTextoSinNulos(fila("DirectorioArchivos")) = String.Empty Then
                avisos &= "El campo 'Directorio de archivos' no está cubierto." & vbCrLf
            Else
                If Not My.Computer.FileSystem.DirectoryExists(CogeTextoSinNulos(fila("DirectorioArchivos"))) Then
                    avisos &= "El campo 'Directorio de archivos' hace referencia a un directorio no accesible." & vbCrLf
                End If
            End If
            'Comprobamos que esté configurado el directorio del ejecutable de importación y que exista
            If CogeTextoSinNulos(fila("DirectorioEjecutableImportacion")) = String.Empty Then
                avisos &= "El campo 'Directorio del ejecutable de importación' no está cubierto." & vbCrLf
            Else
                If Not My.Computer.FileSystem.DirectoryExists(CogeTextoSinNulos(fila("DirectorioEjecutableImportacion"))) Then
                    avisos &= "El campo 'Directorio del ejecutable de importación' hace referencia a un directorio no accesible." & vbCrLf
                End If
            End If
            'comprobamos también que el nombre de la BBDD esté configurado
            If CogeTextoSinNulos(fila("BaseDatosEjecutableImportacion")) = String.Empty Then
                avisos &= "El campo 'Base de datos del ejecutable de importación' no está cubierto." & vbCrLf
            End If
            ' Returns False only after showing the collected warnings in a modal message box, so
            ' this must be called from the UI thread.
            If avisos <> String.Empty Then
                Dim mensaje As String = "No se ha podido obtener toda la información necesaria para poder realizar la exportación:" & vbCrLf & _
                                        vbCrLf & _
                                        avisos & _
                                        vbCrLf & _
                                        "Puede revisar la configuración en: General->Configuraciones de exportación."
                MsgBox(mensaje, MsgBoxStyle.Information, "Atención")
                Return False
            End If
            Return True
        Catch ex As Exception
            ' On an exception, for example a missing configuration row or column, the error is
            ' logged and False is returned without any message to the user.
            ControlErrores.LogModulo(ex, False)
            Return False
        End Try
    End Function

#End Region


End Class
End Namespace
