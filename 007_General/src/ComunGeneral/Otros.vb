Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports System.Security.Permissions
Imports Recursos.ModuloArchivos
Imports System.IO
Imports Recursos.Declaraciones
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml
Imports System.Text


Namespace ComunGeneral


Public Class Otros

#Region "Firma XML"
    Public Shared Sub FirmarArchivoXML(ByRef documentoXml As XmlDocument, rol As String, nombreAplicacion As String)
    End Sub
#End Region

#Region "Contabilidad"

    Public Enum ContabilidadModoTrabajo
        GeneracionManualAsientos = 0
        GeneracionAutomaticaAsientos = 1
    End Enum

    Public Structure ContabilidadEjercicio
        Public iIdEjercicio As Integer
        Public iEjercicioCerrado As Integer
        Public iContabilidadModoTrabajo As ContabilidadModoTrabajo
    End Structure

    Public Structure ContabilidadAsiento
        Public iIdAsiento As Integer
        Public iNumero As Integer
        Public iIdEjercicio As Integer
        Public iEjercicioCerrado As Integer
        Public iContabilidadModoTrabajo As ContabilidadModoTrabajo
    End Structure

    Public Enum ContabilidadPermitirModificacionRegistroTipoAccion
        Insertar = 1
        Modificar = 2
        Eliminar = 3
    End Enum

    Public Structure ContabilidadPermitirModificacionRegistroResultado
        Public bPermitirModificacion As Boolean
        Public sCausa As String
    End Structure


    Public Shared Function ContabilidadCargarEjercicio(ByVal idSociedad As Integer, ByVal año As Integer) As ContabilidadEjercicio
        Dim resultado As ContabilidadEjercicio = Nothing
        Dim parametros As New Comun.Datos.GestorParametros
        Dim dr As DataRow
        Try
            resultado.iIdEjercicio = 0
            resultado.iEjercicioCerrado = 0
            resultado.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionManualAsientos
            parametros.Add("@IdSociedad", idSociedad)
            parametros.Add("@Año", año)
            dr = Comun.Datos.SelectRegistro("up_cb_Ejercicios_Select", parametros)
            If dr IsNot Nothing Then
                resultado.iIdEjercicio = dr("IdEjercicio")
                resultado.iEjercicioCerrado = IsNullOrNothing(dr("Cerrado"), 0)
                resultado.iContabilidadModoTrabajo = IsNullOrNothing(dr("GenerarAsientosAutomaticamente"), 0)
            End If
            Return resultado
        Catch ex As Exception
            Return resultado
        End Try
    End Function

    Public Shared Function ContabilidadCargarAsiento(ByVal idTipoPropietario As Integer, ByVal idPropietario As Integer) As ContabilidadAsiento
        Dim resultado As ContabilidadAsiento = Nothing
        Dim parametros As New Comun.Datos.GestorParametros
        Dim dr As DataRow
        Try
            resultado.iIdAsiento = 0
            resultado.iNumero = 0
            resultado.iIdEjercicio = 0
            resultado.iEjercicioCerrado = 0
            resultado.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionManualAsientos
            parametros.Add("@IdTipoPropietario", idTipoPropietario)
            parametros.Add("@IdPropietario", idPropietario)
            dr = Comun.Datos.SelectRegistro("up_cb_Asientos_Select", parametros)
            If dr IsNot Nothing Then
                resultado.iIdAsiento = dr("IdAsiento")
                resultado.iNumero = dr("Numero")
                resultado.iIdEjercicio = dr("IdEjercicio")
                resultado.iEjercicioCerrado = dr("EjercicioCerrado")
                resultado.iContabilidadModoTrabajo = IsNullOrNothing(dr("EjercicioGenerarAsientosAutomaticamente"), 0)
            End If
            Return resultado
        Catch ex As Exception
            Return resultado
        End Try
    End Function

    Public Shared Function ContabilidadPermitirModificacionRegistro(ByVal idSociedad As Integer, ByVal año As Integer, ByVal tipoAccion As ContabilidadPermitirModificacionRegistroTipoAccion, Optional ByVal idSociedadAnterior As Integer = 0, Optional ByVal añoAnterior As Integer = 0, Optional ByVal idTipoPropietario As Integer = 0, Optional ByVal idPropietario As Integer = 0, Optional ByVal fechaComprobarBloqueo As Date = #1/1/1900#, Optional ByVal fechaAnteriorComprobarBloqueo As Date = #1/1/1900#) As ContabilidadPermitirModificacionRegistroResultado
        Dim resultado As New ContabilidadPermitirModificacionRegistroResultado
        Dim parametros As New Comun.Datos.GestorParametros
        Dim dr As DataRow
        Try
            resultado.bPermitirModificacion = True
            resultado.sCausa = String.Empty
            parametros.Add("@IdSociedad", idSociedad)
            parametros.Add("@Año", año)
            parametros.Add("@TipoAccion", tipoAccion)
            If idSociedadAnterior > 0 Then
                parametros.Add("@IdSociedadAnterior", idSociedadAnterior)
            End If
            If añoAnterior > 0 Then
                parametros.Add("@AñoAnterior", añoAnterior)
            End If
            If idTipoPropietario > 0 Then
                parametros.Add("@IdTipoPropietario", idTipoPropietario)
            End If
            If idPropietario > 0 Then
                parametros.Add("@IdPropietario", idPropietario)
            End If
            If fechaComprobarBloqueo.Year > 1900 Or fechaAnteriorComprobarBloqueo.Year > 1900 Then
                parametros.Add("@ComprobarBloqueoFecha", IIf(fechaComprobarBloqueo.Year > 1900, fechaComprobarBloqueo, DBNull.Value))
                parametros.Add("@ComprobarBloqueoFechaAnterior", IIf(fechaAnteriorComprobarBloqueo.Year > 1900, fechaAnteriorComprobarBloqueo, DBNull.Value))
                parametros.Add("@ComprobarBloqueoIdIdentidad", GLOBAL_IdIdentidad)
            End If
            parametros.Add("@DevolverSelectFinal", 1)
            dr = Comun.Datos.SelectRegistro("up_cb_ComprobacionesEjerciciosYAsientos_Select", parametros)
            If dr IsNot Nothing Then
                If CInt(dr("NumeroError")) > 0 Then
                    resultado.bPermitirModificacion = False
                Else
                    resultado.bPermitirModificacion = True
                End If
                resultado.sCausa = IsNullOrNothing(dr("DescripcionError"), String.Empty)
            End If
            Return resultado
        Catch ex As Exception
            Return resultado
        End Try
    End Function

    Public Shared Sub ContabilidadVerAsientos(ByVal cadenaIdsAsientos As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim frm As New ContabilidadAsientosForm
        Try
            If cadenaIdsAsientos.Length > 0 Then
                With frm
                    .FiltrarSoloPorCadenaIdsAsientos = True
                    .CadenaIdsAsientos = cadenaIdsAsientos
                    .OcultarFiltros = True
                    .BuscarAlIniciar = True
                    .OcultarFormularioModificacionAsientos = True
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Show()
                End With
            Else
                If mostrarMensajes Then MsgBox("Los registros seleccionados no tienen ningún asiento relacionado.", MsgBoxStyle.Information, "Ver asientos")
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Sub ContabilidadVerAsientos(ByRef grid As DataGridView, ByVal nombreColumnaIdAsiento As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim sb As New Text.StringBuilder
        Dim cadenaIdsAsientos As String
        Dim RegistrosSeleccionados As List(Of DataRow)
        Dim posicion As Integer
        Try
            RegistrosSeleccionados = CogeListaRegistrosSeleccionados(grid)
            If RegistrosSeleccionados Is Nothing Then
                cadenaIdsAsientos = String.Empty
            Else
                For Each fila As DataRow In RegistrosSeleccionados
                    If CInt(IsNullOrNothing(fila(nombreColumnaIdAsiento), 0)) > 0 AndAlso CStr(fila(nombreColumnaIdAsiento)).Length > 0 Then
                        sb.Append(fila(nombreColumnaIdAsiento).ToString & ",")
                    End If
                Next
                cadenaIdsAsientos = sb.ToString
                If sb.Length <> 0 Then
                    posicion = cadenaIdsAsientos.LastIndexOf(",")
                    cadenaIdsAsientos = cadenaIdsAsientos.Remove(posicion, 1)
                End If
            End If
            ContabilidadVerAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Sub ContabilidadVerAsientos(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim cadenaIdsAsientos As String = String.Empty
        Try
            cadenaIdsAsientos = ContabilidadCrearCadenaAsientos(idTipoPropietario, cadenaIdsPropietarios)
            ContabilidadVerAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Sub ContabilidadGenerarModificarAsientos(ByRef formulario As Comun.ControlUX.GalvaraForm, ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String, Optional ByVal mostrarMensajes As Boolean = True, Optional ByVal mostrarFormularioAsientos As Boolean = True)
        Dim mensaje As String
        Dim dr As DataRow
        Dim gp As Comun.Datos.GestorParametros
        Dim unoVarios As Boolean
        Dim cadenaIdsAsientos As String = String.Empty
        Try
            If cadenaIdsPropietarios.Length > 0 Then
                If InStr(cadenaIdsPropietarios, ",") > 0 Then
                    unoVarios = True
                    mensaje = "Atención: Se van a generar los asientos de los registros seleccionados. ¿Desea continuar?"
                Else
                    unoVarios = False
                    mensaje = "Atención: Se va a generar el asiento. ¿Desea continuar?"
                End If
                If Not mostrarMensajes OrElse MsgBox(mensaje, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes Then
                    formulario.Cursor = Cursors.WaitCursor
                    If ContabilidadComprobacionCuentasContables(idTipoPropietario, cadenaIdsPropietarios) Then
                        gp = New Comun.Datos.GestorParametros
                        gp.Add("@CadenaIdsPropietario", cadenaIdsPropietarios)
                        gp.Add("@IdTipoPropietario", idTipoPropietario)
                        gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                        dr = Comun.Datos.SelectRegistro("up_cb_Asientos_InsertYUpdate_DePropietarios", gp)
                        If dr IsNot Nothing Then
                            If CStr(dr("CadenaAsientosError")) <> String.Empty Then
                                mensaje = "No se han podido crear los siguientes asientos: " & vbNewLine & CStr(dr("CadenaAsientosError"))
                                If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Critical, "Generar asientos")
                            Else
                                If unoVarios Then
                                    mensaje = "Los asientos de los registros seleccionados se han generado correctamente."
                                Else
                                    mensaje = "El asiento se ha generado correctamente."
                                End If
                                If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Information, "Generar asientos")
                            End If
                            cadenaIdsAsientos = dr("CadenaIdsAsientoGenerados")
                        End If
                        formulario.Cursor = Cursors.Default
                        If mostrarFormularioAsientos Then ContabilidadVerAsientos(cadenaIdsAsientos, False)
                    Else
                        If mostrarMensajes Then MsgBox("No ha introducido todas las cuentas contables necesarias para generar el asiento.", MsgBoxStyle.Exclamation, "Generar asientos")
                    End If
                End If
            Else
                If mostrarMensajes Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Generar asientos")
            End If
            formulario.Cursor = Cursors.Default
        Catch ex As Exception
            formulario.Cursor = Cursors.Default
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Sub ContabilidadEliminarAsientos(ByVal cadenaIdsAsientos As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim mensaje As String
        Dim dr As DataRow
        Dim gp As Comun.Datos.GestorParametros
        Try
            If cadenaIdsAsientos.Length > 0 Then
                If Not mostrarMensajes OrElse MsgBox("Atención: Se van a eliminar los asientos de los registros seleccionados. ¿Desea continuar?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes Then
                    gp = New Comun.Datos.GestorParametros
                    gp.Add("@CadenaIdsAsiento", cadenaIdsAsientos)
                    gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    dr = Comun.Datos.SelectRegistro("up_cb_Asientos_Delete_Varios", gp)
                    If dr IsNot Nothing Then
                        If CStr(dr("CadenaAsientosError")) <> String.Empty Then
                            mensaje = "No se han podido eliminar los siguientes asientos: " & vbNewLine & CStr(dr("CadenaAsientosError"))
                            If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Critical, "Eliminar asientos")
                        Else
                            mensaje = "Los asientos se han eliminado correctamente."
                            If mostrarMensajes Then MsgBox(mensaje, MsgBoxStyle.Information, "Eliminar asientos")
                        End If
                    End If
                End If
            Else
                If mostrarMensajes Then MsgBox("Los registros seleccionados no tienen ningún asiento relacionado.", MsgBoxStyle.Information, "Eliminar asientos")
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Sub ContabilidadEliminarAsientos(ByRef grid As DataGridView, ByVal nombreColumnaIdAsiento As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim sb As New Text.StringBuilder
        Dim cadenaIdsAsientos As String
        Dim RegistrosSeleccionados As List(Of DataRow)
        Dim posicion As Integer
        Try
            RegistrosSeleccionados = CogeListaRegistrosSeleccionados(grid)
            If RegistrosSeleccionados Is Nothing Then
                cadenaIdsAsientos = String.Empty
            Else
                For Each fila As DataRow In RegistrosSeleccionados
                    If CInt(IsNullOrNothing(fila(nombreColumnaIdAsiento), 0)) > 0 AndAlso CStr(fila(nombreColumnaIdAsiento)).Length > 0 Then
                        sb.Append(fila(nombreColumnaIdAsiento).ToString & ",")
                    End If
                Next
                cadenaIdsAsientos = sb.ToString
                If sb.Length <> 0 Then
                    posicion = cadenaIdsAsientos.LastIndexOf(",")
                    cadenaIdsAsientos = cadenaIdsAsientos.Remove(posicion, 1)
                End If
            End If
            ContabilidadEliminarAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Sub ContabilidadEliminarAsientos(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String, Optional ByVal mostrarMensajes As Boolean = True)
        Dim cadenaIdsAsientos As String = String.Empty
        Try
            cadenaIdsAsientos = ContabilidadCrearCadenaAsientos(idTipoPropietario, cadenaIdsPropietarios)
            ContabilidadEliminarAsientos(cadenaIdsAsientos, mostrarMensajes)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

    Public Shared Function ContabilidadCrearCadenaAsientos(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String) As String
        Dim sb As New Text.StringBuilder
        Dim cadenaIdsAsientos As String = String.Empty
        Dim posicion As Integer
        Dim gp As New Comun.Datos.GestorParametros
        Try
            Dim dr As DataRow = Comun.Datos.SelectRegistro("up_cb_TiposPropietarios_Select", "@IdTipoPropietario", idTipoPropietario)
            gp.Add(CStr(dr("NombreParametroCadenaIdsPropietarios")), cadenaIdsPropietarios)
            Dim dt As DataTable = Comun.Datos.Select(CStr(dr("ProcedimientoSelect")), gp)
            For Each fila As DataRow In dt.Rows
                If CInt(IsNullOrNothing(fila(CStr(dr("RegistroIdAsiento"))), 0)) > 0 AndAlso CStr(fila(CStr(dr("RegistroIdAsiento")))).Length > 0 Then
                    sb.Append(fila(CStr(dr("RegistroIdAsiento"))).ToString & ",")
                End If
            Next
            cadenaIdsAsientos = sb.ToString
            If sb.Length <> 0 Then
                posicion = cadenaIdsAsientos.LastIndexOf(",")
                cadenaIdsAsientos = cadenaIdsAsientos.Remove(posicion, 1)
            End If
            Return cadenaIdsAsientos
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Public Shared Function ContabilidadComprobacionCuentasContables(ByVal idTipoPropietario As Integer, ByVal cadenaIdsPropietarios As String) As Boolean
        Const _NO_ERRORES As Integer = 0
        Dim dr As DataRow
        Dim parametros As Comun.Datos.GestorParametros
        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim ds As New DataSet
        Dim formulario As ContabilidadCuentasContablesPropietariosModiForm
        Dim procComprobacion As String = String.Empty
        Try
            ContabilidadComprobacionCuentasContables = False
            dr = Comun.Datos.SelectRegistro("up_cb_TiposPropietarios_Select", "@IdTipoPropietario", idTipoPropietario)
            If dr IsNot Nothing Then procComprobacion = dr("ProcedimientoSelectComprobacionCuentasContables")
            If procComprobacion <> String.Empty Then
                parametros = New Comun.Datos.GestorParametros
                parametros.Add("@CadenaIdsPropietario", cadenaIdsPropietarios)
                ds = Comun.Datos.SelectDataSet(procComprobacion, parametros)
                dt = ds.Tables(0)
                dt2 = ds.Tables(1)
                For Each fila As DataRow In dt.Rows
                    formulario = New ContabilidadCuentasContablesPropietariosModiForm
                    formulario.IdSociedad = fila("IdSociedad")
                    formulario.IdEjercicio = fila("IdEjercicio")
                    formulario.IdTipoPropietario = fila("IdTipoPropietario")
                    formulario.IdPropietario = fila("IdPropietario")
                    If CInt(IsNullOrNothing(fila("IdCuentaContablePropietario"), 0)) > 0 Then formulario.Id = fila("IdCuentaContablePropietario")
                    formulario.ShowDialog()
                Next
                parametros = New Comun.Datos.GestorParametros
                parametros.Add("@CadenaIdsPropietario", cadenaIdsPropietarios)
                ds = Comun.Datos.SelectDataSet(procComprobacion, parametros)
                dt = ds.Tables(0)
                dt2 = ds.Tables(1)
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    ContabilidadComprobacionCuentasContables = False
                Else
                    If dt IsNot Nothing AndAlso dt.Rows.Count = 0 AndAlso dt2 IsNot Nothing AndAlso CInt(dt2.Rows(0)("NumeroLineasSinCuentaContable")) = _NO_ERRORES Then ContabilidadComprobacionCuentasContables = True
                End If
            Else
                ContabilidadComprobacionCuentasContables = True
            End If
        Catch ex As Exception
            ContabilidadComprobacionCuentasContables = False
            ControlErrores.LogModulo(ex)
        End Try
    End Function

#End Region

#Region "Descargar archivos"


    Public Shared Function ImportarArchivos(ByVal idTipoPropietarioImportacionArchivos As Integer, ByVal idTipoPropietarioTiposImportacionArchivos As Integer, ByVal idTipoImportacionArchivo As Integer, ByVal servidorFtp As String, ByVal usuarioFtp As String, ByVal contraseñaFtp As String, ByVal rutaOrigen As String) As Integer
        Dim idImportacionArchivo As Integer
        Dim idArchivo As Integer
        Dim cont As Integer
        Dim gp As Comun.Datos.GestorParametros
        Dim listaArchivos As List(Of String)
        Dim rutaArchivos As String()
        Dim rutaCompleta As String
        Dim rutaArchivo As String
        Dim archivoImportar As Archivo
        Dim drConfiguracion As DataRow
        Dim rutaArchivoDescargar As String
        Dim ga As GestorArchivos2
        Dim usarFTP As Boolean
        Dim rutaOrigenUsada As String
        Dim rutaOrigenBarraFinal As String

        Try
            If Not String.IsNullOrEmpty(contraseñaFtp) Then contraseñaFtp = Comun.Datos.Encriptacion.DecryptData(contraseñaFtp, "CLAVE_ENCRIPTACION")
            usarFTP = Not String.IsNullOrEmpty(servidorFtp)
            gp = New Comun.Datos.GestorParametros
            listaArchivos = New List(Of String)
            rutaOrigenUsada = String.Empty
            If usarFTP Then
                rutaOrigenUsada = "ftp://" & usuarioFtp.Replace("@", "%40").Replace(".", "%2E") & "@" & servidorFtp & "/" & rutaOrigen
                rutaOrigenBarraFinal = "ftp://" & usuarioFtp.Replace("@", "%40").Replace(".", "%2E") & ":" & contraseñaFtp.Replace("@", "%40").Replace(".", "%2E") & "@" & servidorFtp & "/" & rutaOrigen
                listaArchivos = Actualizacion.CogeListaArchivosFtp(rutaOrigenBarraFinal)
            Else
                rutaOrigenUsada = rutaOrigen
                rutaArchivos = Directory.GetFiles(rutaOrigen)
                For Each rutaCompleta In rutaArchivos
                    listaArchivos.Add(Path.GetFileName(rutaCompleta))
                Next
            End If
            For Each rutaArchivoCarpeta As String In listaArchivos
                Try
                    rutaArchivo = rutaArchivoCarpeta.TrimStart("/"c).TrimStart("\"c)
                    If rutaArchivo.ToLower() = "thumbs.db" Then Continue For
                    gp = New Comun.Datos.GestorParametros
                    gp.Add("@IdImportacionArchivo", 0, ParameterDirection.InputOutput)
                    gp.Add("@IdTipoImportacionArchivo", idTipoImportacionArchivo)
                    gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    If usarFTP Then
                        gp.Add("@RutaCompletaOriginal", rutaOrigenUsada & "/" & rutaArchivo)
                    Else
                        gp.Add("@RutaCompletaOriginal", rutaOrigenUsada & "\" & rutaArchivo)
                    End If
                    Comun.Datos.Execute("up_ImportacionesArchivos_Insert", gp)
                    idImportacionArchivo = CInt(IsNullOrNothing(gp("@IdImportacionArchivo").Value, 0))
                    archivoImportar = New Archivo
                    archivoImportar.IdPropietario = idImportacionArchivo
                    archivoImportar.IdTipoPropietario = idTipoPropietarioImportacionArchivos
                    archivoImportar.Documento = rutaArchivo
                    archivoImportar.Nombre = rutaArchivo
                    archivoImportar.ModoTrabajo = TipoModoTrabajo.ModoSistema
                    drConfiguracion = Comun.Datos.SelectRegistro("up_ArchivosTiposPropietariosConfiguracion_Select", "@IdTipoPropietario", idTipoPropietarioTiposImportacionArchivos)
                    If drConfiguracion IsNot Nothing AndAlso CInt(IsNullOrNothing(drConfiguracion("TipoAlmacenamientoActual"), 2)) = TipoModoGuardado.Carpeta Then
                        archivoImportar.ModoGuardado = TipoModoGuardado.Carpeta
                        archivoImportar.RutaDestino = CStr(drConfiguracion("RutaDestino")) & "\"
                    Else
                        archivoImportar.ModoGuardado = TipoModoGuardado.BaseDeDatos
                    End If
                    If usarFTP Then
                        Dim carpetaTemporal As String = Path.GetFullPath(WindowsAPI.CogerCarpetaTemporalGalvara()).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
                        rutaArchivoDescargar = Path.GetFullPath(Path.Combine(carpetaTemporal, rutaArchivo))
                        If Not rutaArchivoDescargar.StartsWith(carpetaTemporal, StringComparison.OrdinalIgnoreCase) Then
                            Throw New IOException("La ruta del archivo queda fuera de la carpeta temporal: " & rutaArchivo)
                        End If
                        archivoImportar.ArchivoBinario = DescargaArchivoFtp(Path.Combine(rutaOrigenUsada, rutaArchivo), usuarioFtp, contraseñaFtp)
                        Comun.Datos.ConvertirBinarioEnArchivo(rutaArchivoDescargar, archivoImportar.ArchivoBinario)
                        archivoImportar.RutaOrigenAlSubir = rutaArchivoDescargar
                    Else
                        archivoImportar.RutaOrigenAlSubir = rutaOrigenUsada & "\" & rutaArchivo
                        archivoImportar.ArchivoBinario = System.IO.File.ReadAllBytes(rutaOrigenUsada & "\" & rutaArchivo)
                    End If
                    If archivoImportar.ArchivoBinario IsNot Nothing Then
                        ga = New GestorArchivos2
                        idArchivo = ga.CrearArchivo(archivoImportar, Nothing, False)
                        If idArchivo <> 0 Then
                            ga.AsignarPropietarioAArchivo(idTipoPropietarioTiposImportacionArchivos, idTipoImportacionArchivo, idArchivo)
                            If usarFTP Then
                                Actualizacion.EliminaArchivo(rutaOrigenBarraFinal & "/" & rutaArchivo)
                            Else
                                Call File.Delete(rutaOrigenUsada & "\" & rutaArchivo)
                            End If
                            cont += 1
                        End If
                    End If
                Catch ex As Exception
                    ControlErrores.LogModulo(ex, False)
                    idImportacionArchivo = 0
                    idArchivo = 0
                End Try
                If idArchivo = 0 Then
                    Comun.Datos.Execute("up_ImportacionesArchivos_Delete", "@IdImportacionArchivo", CInt(IsNullOrNothing(gp("@IdImportacionArchivo").Value, 0)))
                End If
            Next
            Return cont
        Catch ex As Exception
            ControlErrores.LogModulo(ex, False)
        End Try
    End Function

    Public Shared Function DescargaArchivoFtp(ByVal rutaCompletaArchivo As String, ByVal usuario As String, ByVal contraseña As String) As Byte()
        Try
            Dim request As System.Net.FtpWebRequest = System.Net.FtpWebRequest.Create(rutaCompletaArchivo)
            request.Credentials = New System.Net.NetworkCredential(usuario, contraseña)
            request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
            request.Proxy = Nothing
            request.KeepAlive = False
            Dim response As System.Net.FtpWebResponse
            response = CType(request.GetResponse, System.Net.FtpWebResponse)
            Dim responseStream As Stream = response.GetResponseStream
            Dim ms As New MemoryStream
            Dim buffer(1024) As Byte
            While (True)
                Dim bytesRead As Integer = responseStream.Read(buffer, 0, buffer.Length)
                If bytesRead = 0 Then Exit While
                ms.Write(buffer, 0, bytesRead)
            End While
            DescargaArchivoFtp = ms.ToArray
            responseStream.Close()
            ms.Close()
            response.Close()
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
            Return Nothing
        End Try
    End Function

#End Region


End Class

End Namespace
