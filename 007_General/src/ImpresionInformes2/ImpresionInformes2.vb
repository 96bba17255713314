Imports System.Collections.Generic

Namespace ImpresionInformes2
''' <summary>
''' Esta es la clase que se va a usar de cara a la aplicación
''' nos claismos mucho y para priorizar la incorporación en producción
''' </summary>
''' <remarks></remarks>
Partial Public Class ImpresionInformes2


#Region " Atributos "

    Private myPropiedadesVisualizar As New PropiedadesVisualizar()
    Private myPropiedadesImprimir As New PropiedadesImprimir()
    Private myPropiedadesGuardar As New ConfiguracionGuardar()
    Private myPropiedadesEnviar As New PropiedadesEnviar()
    Private myPropiedadesModuloArchivos As New PropiedadesModuloArchivos()

    Private myListEscritorInforme As New List(Of EscritorInforme)


#End Region


#Region " Propiedades "

    ''' <summary>
    ''' Nos dice si el objeto ha sido inicializado o no
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Inicializado As Boolean = False


    Public Property UsarInformeBeta As Boolean = False

    ''' <remarks>Si el parámetro omitirDescarga es cierto, los informes se generarán en C:\Users\Usuario\AppData\Local\Temp y no se descargarán de la
    ''' BD por cada generación de informe. Esto debe implicaR REVISAR EL CÓDIGO GENERADO, porque toda la descarga de los informes se ha implementado
    ''' pensando en que esto no suceda. Valorar sustituir el parámetro poor otro denominado OmmitirGeneracion que
    ''' en lugar de no descargar, no genere el informe en C:\Users\Usuario\AppData\Local\Temp
    ''' </remarks>
    Public Property OmitirDescarga As Boolean = False
    Public Property CampoId As String = String.Empty

    ''' <summary>
    ''' Si se establece el valor el valor del registro para ese campo será el identificador del informe
    ''' en el caso de los paginados y será parte del identificador en el caso del resto de informes
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CampoIdentificador As String = String.Empty

    ''' <summary>
    ''' Sólo es de aplicación a informes que no están paginados y los va a identificar por más de un valor
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ConcatenarCampoValorId As Boolean = False

    Public Property IdOrigenImpresion As Integer = 0

#Region " Initializers "

    Public Property DataTableInformes As DataTable = Nothing
    'DataTable con el resultado de una consulta
    Public Property DataTableElementosOrigen As DataTable = Nothing

    'DataSet con resultados de la consulta de un conjunto de Informes
    Public Property DataSet As DataSet = Nothing
    'Cadena separada por comas que recoge los Informes que se desean imprimir
    Public Property IdsInformes As String = String.Empty
    Public Property IdSociedad As Integer = 0

#End Region

    Public Property IdClienteAplicacion As Integer = 0 'ID.Cliente

    Public Property DataGridView As DataGridView

    Public Property IdTipoPropietario As Integer

#Region " TipoGeneracion "

    ''' <summary>
    ''' Deprecated. A eliminar una vez implementado el nuevo sistema de impresión completamente
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TipoGeneracion As TipoGeneracion

#End Region

    Public ReadOnly Property ConfiguracionVisualizar As PropiedadesVisualizar
        Get
            Return myPropiedadesVisualizar
        End Get
    End Property

    Public ReadOnly Property ConfiguracionImprimir As PropiedadesImprimir
        Get
            Return myPropiedadesImprimir
        End Get
    End Property

    Public ReadOnly Property ConfiguracionGuardar As ConfiguracionGuardar
        Get
            Return myPropiedadesGuardar
        End Get
    End Property

    Public ReadOnly Property ConfiguracionEnviar As PropiedadesEnviar
        Get
            Return myPropiedadesEnviar
        End Get
    End Property

    Public ReadOnly Property ConfiguracionModuloArchivos As PropiedadesModuloArchivos
        Get
            Return myPropiedadesModuloArchivos
        End Get
    End Property

#End Region


#Region " Constructores "

    Public Sub New()
        myListEscritorInforme.Add(New EscritorInformeCrystalReports(Me))
        myListEscritorInforme.Add(New EscritorInformeWord(Me))
    End Sub

#End Region


#Region " Métodos "

    Public Sub Procesar()
        Dim informe As InformeBase

        For Each rowInforme As DataRow In Me.DataTableInformes.Rows
            informe = CrearInformeDesdeDataRow(rowInforme)
            If informe Is Nothing Then Continue For

            'Si se generan informes individuales
            If CStr(informe.DataRow("TipoImpresion")) = "Individual" Then
                'Generar un informe por cada documento resultado de la consulta original
                For Each rowDocumento As DataRow In Me.DataTableElementosOrigen.Rows
                    Dim listaRegistrosAivsladosInforme As New List(Of DataRow)
                    listaRegistrosAivsladosInforme.Add(rowDocumento)
                    Dim informeCubierto As New InformeCubierto(informe, listaRegistrosAivsladosInforme)
                    CubrirInforme(informeCubierto)
                Next
            Else
                'Generar el informe únicamente a partir de los documentos resultados de la consulta original
                Dim listaRegistros As New List(Of DataRow)
                For Each rowDocumento As DataRow In Me.DataTableElementosOrigen.Rows
                    listaRegistros.Add(rowDocumento)
                Next
                Dim informeCubierto As New InformeCubierto(informe, listaRegistros)
                CubrirInforme(informeCubierto)
            End If
        Next
    End Sub

    Public Function CrearInformeDesdeDataRow(ByRef dataRowInforme As DataRow) As InformeBase
        ComprobarExistenciaCarpetaInformes()

        Dim rowInforme As DataRow = _
            Recursos.Comun.Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", dataRowInforme("IdInforme"))

        Dim datos() As Byte
        Dim sRutaInforme As String = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes\" & Recursos.Comun.Datos.CogeTextoSinNulos(rowInforme("Nombre"))
        Dim sNombreInforme As String = Recursos.Comun.Datos.CogeTextoSinNulos(rowInforme("Nombre"))

        If Not UsarInformeBeta Then
            If rowInforme("Informe") Is DBNull.Value Then MsgBox("No existe el informe " & sNombreInforme & ".", MsgBoxStyle.Information, "Información") : Return Nothing
            datos = rowInforme("Informe")
        Else
            If rowInforme("InformeBeta") Is DBNull.Value Then MsgBox("No existe el informe beta " & sNombreInforme & ".", MsgBoxStyle.Information, "Información") : Return Nothing
            datos = rowInforme("InformeBeta")
        End If

        If Not Me.OmitirDescarga Then
            If CInt(rowInforme("Comprimido")) = 1 Then
                Dim sRutaDestino As String = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes\" & sNombreInforme.Substring(0, InStrRev(sNombreInforme, ".")) & "exe"
                Recursos.Comun.Datos.ConvertirBinarioEnArchivo(sRutaDestino, datos)
                Dim proceso As New Process()

                proceso.StartInfo.FileName = sRutaDestino

                proceso.Start()
                proceso.WaitForExit()
                If Not proceso.HasExited Then
                    proceso.Kill()
                End If
                proceso.Dispose()

                My.Computer.FileSystem.DeleteFile(sRutaDestino)
            Else
                Recursos.Comun.Datos.ConvertirBinarioEnArchivo(sRutaInforme, datos)
            End If
        End If

        Return New InformeBase(New IO.FileInfo(sRutaInforme), rowInforme)
    End Function


    Public Sub CubrirInforme(ByRef informe As InformeCubierto)
        'Primera pasada, para seleccionar el escritor más adecuado
        Dim escritor As EscritorInforme = Nothing
        For Each _escritor As EscritorInforme In Me.myListEscritorInforme
            If _escritor.SoportaExtension(informe.InformeBase.FileInfo.Extension) Then
                escritor = _escritor
                Exit For
            End If
        Next

        If escritor Is Nothing Then
            MsgBox("La extensión del informe que se quiere cubrir no está soportada.", MsgBoxStyle.Information, "Cubrir informe")
        Else
            escritor.Escribir(informe)
        End If

    End Sub

    Public Sub VisualizarInforme(ByRef informe As InformeBase)

    End Sub

    ''' <summary>
    ''' Loads the reports of the print origin (the default ones, or the only one, marked to print)
    ''' and marks every origin record to print.
    ''' </summary>
    Public Sub Inicializar()
        Dim dataTableConfiguracion As DataTable = Recursos.Comun.Datos.Select("up_Configuracion_Select", "@Nombre", "IdClienteAplicacionDistribucion")
        If dataTableConfiguracion.Rows.Count > 0 Then IdClienteAplicacion = CInt(dataTableConfiguracion.Rows(0)("Valor"))
        Dim parametros As New Recursos.Comun.Datos.GestorParametros
        parametros.Add("@IdOrigenImpresion", IdOrigenImpresion)
        If IdSociedad > 0 Then parametros.Add("@IdSociedad", IdSociedad)
        If IdsInformes <> String.Empty Then parametros.Add("@IdsInformes", IdsInformes)
        If Recursos.Declaraciones.GLOBAL_UsuarioNombre.ToLower() <> "control" Then parametros.Add("@Publicado", 1)
        DataTableInformes = Recursos.Comun.Datos.Select("up_in_Informes_Select_SinBinarios", parametros)
        If Not DataTableInformes.Columns.Contains("Imprimir") Then DataTableInformes.Columns.Add("Imprimir")
        For Each fila As DataRow In DataTableInformes.Rows
            fila("Imprimir") = If(DataTableInformes.Rows.Count = 1 OrElse (fila.Table.Columns.Contains("Predeterminado") AndAlso CInt(Recursos.Comun.Datos.IsNullOrNothing(fila("Predeterminado"), 0)) = 1), "Sí", "No")
        Next
        If Not DataTableElementosOrigen.Columns.Contains("Imprimir") Then DataTableElementosOrigen.Columns.Add("Imprimir")
        Recursos.Comun.Datos.ActualizaValorRegistro(DataTableElementosOrigen, "Imprimir", "Sí")
        Inicializado = True
    End Sub

    Private Sub ComprobarExistenciaCarpetaInformes()
        If Not My.Computer.FileSystem.FileExists(Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes") Then
            My.Computer.FileSystem.CreateDirectory(Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes")
        End If
    End Sub

#End Region

End Class

End Namespace
