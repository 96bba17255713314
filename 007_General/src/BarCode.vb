' Reads barcodes from files and turns codes of the form #type#id# into rows that tie each file to
' an owner record, then stores chosen files in the database. Escanear gets its file list as XML
' over a named pipe from an external scanning program, while EscanearDirectorio walks a folder
' tree. Both decode through LeerCodigoBarrasImagen, and both clear and refill the single shared
' myDataTable and return that same instance. GuardarArchivos inserts a file, links it to its owner
' and raises ArchivoGuardado. CalcularCodigoBarras and DevuelveDataTableCodigoBarras build a label
' row whose code carries a check character.
Imports System.IO
Imports BarCodex64
Imports BarCodex86
Imports Recursos
Imports Recursos.Comun
Imports System.IO.Pipes

Public Class BarCode
    ''' <summary>
    ''' Result table shared by the scan methods. Each scan clears its rows and returns this
    ''' instance, so a table handed out earlier is emptied by the next scan.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' True when pointers are 8 bytes, that is, when the process runs as 64-bit; it decides which
    ''' reader library LeerCodigoBarrasImagen creates.
    ''' </summary>
    Private is64BitProcess As Boolean = (IntPtr.Size = 8)
    ''' <summary>
    ''' Raised at the end of GuardarArchivos, only after every insert in it has succeeded.
    ''' </summary>
    Public Event ArchivoGuardado(ByVal idTipoPropietario As Integer, ByVal idRegistro As Integer)

    ''' <summary>
    ''' Column names must match those the scan methods write; Registro stays DBNull when the owner
    ''' lookup returns no row.
    ''' </summary>
    Public Sub New()
        myDataTable = New DataTable
        myDataTable.Columns.Add(New DataColumn("Seleccionar", GetType(Integer)))
        myDataTable.Columns.Add(New DataColumn("RutaCompleta", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("Carpeta", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("Imagen", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("Registro", GetType(String)))
        myDataTable.Columns.Add(New DataColumn("IdTipoPropietario", GetType(Integer)))
        myDataTable.Columns.Add(New DataColumn("IdRegistro", GetType(Integer)))
        myDataTable.Columns.Add(New DataColumn("CodigoBarras", GetType(String)))
    End Sub


    ''' <summary>
    ''' Both branches return the library's list of decoded strings for the file; callers loop over
    ''' it directly and treat an empty list as a file with no barcode.
    ''' </summary>
    Public Function LeerCodigoBarrasImagen(sRutaArchivo As String) As List(Of String)

        If is64BitProcess Then
            Dim b64 As New BarCodex64.BarCodex64

            Return b64.LeerCodigosBarras(sRutaArchivo)
        Else
            Dim b86 As New BarCodex86.Barcodex86

            Return b86.LeerCodigosBarras(sRutaArchivo)
        End If

    End Function


    ''' <summary>
    ''' Wraps codigo with a check character. Start at 104, add (character code - 32) times its
    ''' 1-based position, then take Mod 103. Example "AB": 104 + 33*1 + 34*2 = 205, and 205 Mod 103
    ''' = 102; 102 + 32 = 134, so the result is Chr(136) &amp; "AB" &amp; Chr(134) &amp; Chr(138).
    ''' </summary>
    Function CalcularCodigoBarras(ByVal codigo As String) As String
        Dim cs, i, I_aux, c, inicio As Integer

        inicio = 104
        For i = 1 To Len(codigo)
            I_aux = Asc(Mid(codigo, i, 1))
            inicio = inicio + (I_aux - 32) * i
        Next i

        cs = inicio Mod 103
        ' When cs is 95 to 97, the value is shifted up by 18 more, so cs 95 gives 145 instead of
        ' 127. When cs is 0, the next line replaces the 32 computed here with 192.
        If cs + 32 >= 127 And cs + 32 <= 129 Then
            c = cs + 32 + 18
        Else
            c = cs + 32
        End If
        If cs = 0 Then c = 192

        Return Chr(136) & codigo & Chr(c) & Chr(138)


    End Function

    ''' <summary>
    ''' Builds a one-row table for labels. filas becomes CantidadEtiquetas and the encoded code goes
    ''' in CodigoBarrasPropio. The rest get neutral values: Cantidad 0, FactorConversion 1, empty
    ''' strings and DBNull ids. Columns are added without a type, so they hold strings, and
    ''' CodigoDescripcionArticulo is never set and stays DBNull.
    ''' </summary>
    Function DevuelveDataTableCodigoBarras(ByVal codigo As String, ByVal filas As Integer, Optional ByVal descripcion As String = "") As DataTable

        Dim dt As New DataTable
        dt.Columns.Add("IdAlbaranProveedorLinea")
        dt.Columns.Add("IdAlbaranProveedor")
        dt.Columns.Add("IdArticuloProveedor")
        dt.Columns.Add("Cantidad")
        dt.Columns.Add("Precio")
        dt.Columns.Add("FactorConversion")
        dt.Columns.Add("UnidadMedida")
        dt.Columns.Add("CantidadEtiquetas")
        dt.Columns.Add("Atributos")
        dt.Columns.Add("Lote")
        dt.Columns.Add("CodigoDescripcion")
        dt.Columns.Add("CodigoBarrasPropio")
        dt.Columns.Add("LoteNumSerie")
        dt.Columns.Add("PrecioVenta")
        dt.Columns.Add("Familia")
        dt.Columns.Add("IdArticulo")
        dt.Columns.Add("CodigoDescripcionArticulo")

        Dim codigoBarras As String
        Dim oRow As DataRow

        codigoBarras = CalcularCodigoBarras(codigo)

        oRow = dt.NewRow()
        oRow("IdAlbaranProveedorLinea") = DBNull.Value
        oRow("IdAlbaranProveedor") = DBNull.Value
        oRow("IdArticuloProveedor") = DBNull.Value
        oRow("Cantidad") = 0
        oRow("Precio") = DBNull.Value
        oRow("FactorConversion") = 1
        oRow("UnidadMedida") = ""
        oRow("CantidadEtiquetas") = filas
        oRow("Atributos") = ""
        oRow("Lote") = ""
        oRow("CodigoDescripcion") = descripcion
        oRow("CodigoBarrasPropio") = codigoBarras
        oRow("LoteNumSerie") = ""
        oRow("PrecioVenta") = DBNull.Value
        oRow("Familia") = ""
        oRow("IdArticulo") = DBNull.Value

        dt.Rows.Add(oRow)

        Return dt

    End Function


    Public Sub GuardarArchivos(ByVal rutaArchivo As String, ByVal archivo As String, ByVal idTipoPropietario As Integer, ByVal idRegistro As Integer)


        'Actualizar un registro en la base de datos Archivos
        Dim GPArchivos As New Datos.GestorParametros
        Dim GPArchivoPropietarios As New Datos.GestorParametros

        GPArchivos.Add("@IdArchivo", 0, ParameterDirection.InputOutput)
        GPArchivos.Add("@Nombre", archivo)
        GPArchivos.Add("@Documento", archivo)
        GPArchivos.Add("@Archivo", Datos.ConvertirArchivoEnBinario(rutaArchivo))
        GPArchivos.Add("@IdIdentidad", GLOBAL_IdIdentidad)
        GPArchivos.Add("@VersionPrincipal", 1)
        GPArchivos.Add("@VersionSecundaria", 0)
        GPArchivos.Add("@FechaModificacionArchivo", "")
        GPArchivos.Add("@FechaCreacionArchivo", "")
        GPArchivos.Add("@ModoTrabajo", 1)
        GPArchivos.Add("@ModoGuardado", 2)

        Datos.Execute("up_Archivos_Insert", GPArchivos)

        GPArchivoPropietarios.Add("@IdArchivoPropietario", 0, ParameterDirection.InputOutput)
        ' Reads the id that the first procedure wrote into the InputOutput parameter.
        GPArchivoPropietarios.Add("@IdArchivo", CInt(GPArchivos.Item("@IdArchivo").Value))
        GPArchivoPropietarios.Add("@IdTipoPropietario", idTipoPropietario)
        GPArchivoPropietarios.Add("@IdPropietario", idRegistro)
        GPArchivoPropietarios.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        Datos.Execute("up_Archivos_Propietarios_Insert", GPArchivoPropietarios)

        ' Only owner type 9 has an extra step: it also runs up_Albaranes_Update_FechaEntrega with
        ' idRegistro as @IdAlbaran.
        Select Case idTipoPropietario
            Case 9
                Datos.Execute("up_Albaranes_Update_FechaEntrega", "@IdAlbaran", idRegistro)

        End Select

        RaiseEvent ArchivoGuardado(idTipoPropietario, idRegistro)

    End Sub

    ''' <summary>
    ''' Runs the external scanner program and reads barcodes from the files it reports. The first
    ''' table of its XML reply must have the columns Imagen and RutaCompleta.
    ''' </summary>
    Public Function Escanear(ByVal EtiquetasCogerCodigoBarrasAnterior As Boolean) As DataTable
        Dim sCarpeta As String = ""
        Dim dt, dt2 As DataTable
        Dim iIdTipoPropietario, iIdRegistro, iFila As Integer
        Dim oRow As DataRow

        dt = New DataTable

        iIdTipoPropietario = 0
        iFila = 0
        Dim sRegistro As String = ""

        Try

            Try

                'Lanzamos el escaner de codigo de barras y cogemos la ruta del archivo 
                Dim directorioApp As String = My.Application.Info.DirectoryPath
                ' Opens a read-only client for the local pipe PipeEscaner. Escaneado.exe is
                ' started from the application folder just after, and Connect then waits up to
                ' 10000 ms for it.
                Using sPipeEscaner As NamedPipeClientStream = New NamedPipeClientStream("localhost", "PipeEscaner", PipeDirection.In, PipeOptions.None)

                System.Diagnostics.Process.Start(directorioApp & "\Escaneado.exe")

                Try
                    sPipeEscaner.Connect(10000)
                Catch ex As Exception
                    MsgBox("No se puede establecer conexion con el Pipe del escaner: " & ex.ToString())
                    ' A connection timeout returns Nothing, not an empty table, so callers must
                    ' check for Nothing.
                    Return Nothing
                End Try


                Using srPipeEscaner As StreamReader = New StreamReader(sPipeEscaner)
                Dim ds As New DataSet

                ' Parses the XML sent through the pipe. Only the first table is used, so a reply
                ' with no tables throws and is caught below.
                ds.ReadXml(srPipeEscaner)

                dt = ds.Tables(0)
                End Using
                End Using

            Catch ex As Exception
                ' Any other failure while launching, connecting or reading ends up here. dt is
                ' then still the empty table created at the start, so the loop adds nothing and an
                ' empty myDataTable is returned.
                ex = ex
            End Try


            ' Clearing happens after the scanner call, so a table returned by an earlier scan is
            ' emptied at this point.
            myDataTable.Rows.Clear()

            'Recorremos el datatable de archivos
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim sRutaCompleta As String = ""
                Dim sRutaSinExtension As String = ""
                Dim sNombreSinExtension As String = ""
                Dim sRutasSinExtension As String = ""
                Dim sNombreSinExtensionElim As String
                Dim oRegistro As DataRow

                For Each oRegistro In dt.Rows
                    sRutaCompleta = CStr(Datos.IsNullOrNothing(oRegistro("Imagen"), ""))
                    ' Imagen must contain a dot. With none, InStrRev gives 0 and Mid gets length
                    ' -1 and throws; the outer Catch logs this and returns the rows gathered so
                    ' far.
                    sNombreSinExtensionElim = Mid(sRutaCompleta, 1, InStrRev(sRutaCompleta, ".") - 1)
                    sRutasSinExtension = sRutasSinExtension & "," & sNombreSinExtensionElim

                    sRutaCompleta = CStr(Datos.IsNullOrNothing(oRegistro("RutaCompleta"), ""))
                    sRutaSinExtension = sRutaSinExtension & "," & sRutaCompleta

                    ' Files the scanner lists but that are missing on disk are skipped and add no
                    ' row.
                    If File.Exists(CStr(Datos.IsNullOrNothing(oRegistro("RutaCompleta"), ""))) Then

                        Dim lista As List(Of String) = New List(Of String)
                        lista = LeerCodigoBarrasImagen(CStr(oRegistro("RutaCompleta")))


                        For Each sCodigo As String In lista

                            If sCodigo.Length > 0 Then

                                ' Only codes wrapped in # are used. For "#9#1234#", splitting on #
                                ' and dropping empty parts gives {"9","1234"}, so owner type 9 and
                                ' record 1234. Codes with one part, three parts or non-numeric
                                ' text, such as "#9#A1#", add nothing.
                                If Left(sCodigo, 1) = "#" AndAlso Right(sCodigo, 1) = "#" Then

                                    Dim arr() As String = sCodigo.Split(New Char() {"#"c},
                                     StringSplitOptions.RemoveEmptyEntries)

                                    'Si son dos numeros-codificado-delimitado por comas, tenemos el id y el tipo
                                    If arr.Length = 2 AndAlso IsNumeric(arr(0)) AndAlso IsNumeric(arr(1)) Then

                                        'Añadimos el fichero-imagen-pdf
                                        oRow = myDataTable.NewRow
                                        oRow("Seleccionar") = 0
                                        oRow("RutaCompleta") = oRegistro("RutaCompleta")
                                        oRow("Imagen") = oRegistro("Imagen")
                                        ' Here Carpeta receives the full path, while
                                        ' EscanearCarpetas stores the relative folder path.
                                        oRow("Carpeta") = oRegistro("RutaCompleta")

                                        ' The parts are passed to the lookup as text. A row is
                                        ' added even when the lookup finds nothing; it then has
                                        ' Seleccionar 0 and no Registro.
                                        dt2 = Datos.Select("up_TiposPropietariosDatos_Select", "@IdTipoPropietario", arr(0), "@IdPropietario", arr(1))

                                        If Not dt2 Is Nothing AndAlso dt2.Rows.Count > 0 Then
                                            Dim oRegCliente As DataRow = dt2.Rows(0)
                                            oRow("Seleccionar") = 1
                                            oRow("Registro") = CStr(oRegCliente("Tipo")) & ": " & CStr(oRegCliente("Propietario"))
                                            sRegistro = CStr(oRegCliente("Tipo")) & ": " & CStr(oRegCliente("Propietario"))

                                            oRegCliente = Nothing
                                        End If

                                        oRow("IdTipoPropietario") = CInt(arr(0))
                                        oRow("IdRegistro") = CInt(arr(1))
                                        iIdTipoPropietario = CInt(arr(0))
                                        iIdRegistro = CInt(arr(1))
                                        ' Each valid code adds its own row, so a file with two
                                        ' owner codes yields two rows for the same path.
                                        Me.myDataTable.Rows.Add(oRow)

                                    End If

                                End If

                            End If

                        Next

                    End If

                Next

            End If

            Return Me.myDataTable

        Catch ex As Exception
            ' Errors in the row loop or the lookups are logged, and the partly filled table is
            ' returned instead of the exception.
            ControlErrores.LogModulo(ex)
            Return Me.myDataTable
        End Try
    End Function

    ''' <summary>
    ''' Empties the shared table and fills it by walking sDirectorio. EscanearCarpetas adds to
    ''' myDataTable and returns that same instance, so the assignment keeps the field pointing at
    ''' the filled table.
    ''' </summary>
    Public Function EscanearDirectorio(sDirectorio As String,
                                       ByVal bIncluirSubdirectorios As Boolean,
                                       Optional ByVal sCarpeta As String = "",
                                       Optional ByVal EtiquetasCogerCodigoBarrasAnterior As Boolean = False) As DataTable
        myDataTable.Rows.Clear()
        myDataTable = EscanearCarpetas(sDirectorio, bIncluirSubdirectorios, sCarpeta, EtiquetasCogerCodigoBarrasAnterior)
        Return myDataTable


    End Function


    ''' <summary>
    ''' Reads barcodes from every file in one folder and, when asked, in its subfolders. sCarpeta
    ''' builds the relative folder path: starting from "" for folder Docs it becomes "Docs\", and a
    ''' subfolder Sub is recorded as "Docs\Sub\".
    ''' </summary>
    Private Function EscanearCarpetas(sDirectorio As String,
                                      ByVal bIncluirSubdirectorios As Boolean,
                                      Optional ByVal sCarpeta As String = "",
                                      Optional ByVal EtiquetasCogerCodigoBarrasAnterior As Boolean = False) As DataTable

        Dim oDirectorio As New DirectoryInfo(sDirectorio)
        Dim iIdTipoPropietario, iIdRegistro, iFila As Integer
        Dim oRow As DataRow
        ' Holds the last owner found in this folder. Like the ids above, it is local to one call,
        ' so it never carries over between folders.
        Dim sRegistro As String = ""

        Dim lista As List(Of String)

        iIdTipoPropietario = 0
        iFila = 0

        sCarpeta = sCarpeta & oDirectorio.Name & "\"

        ' Files are handled in the order GetFiles returns them, which the file system decides; the
        ' owner inheritance below depends on that order.
        For Each fich As FileInfo In oDirectorio.GetFiles()


            lista = New List(Of String)
            lista = LeerCodigoBarrasImagen(fich.FullName)


            ' A file whose barcodes include none in #type#id# form adds no row. It also skips the
            ' Else branch, so it does not inherit an owner either.
            If lista.Count > 0 Then


                'Cogemos el codigo de barras de la imagen

                For Each sCodigo As String In lista

                    If sCodigo.Length > 0 Then

                        If Left(sCodigo, 1) = "#" AndAlso Right(sCodigo, 1) = "#" Then

                            Dim arr() As String = sCodigo.Split(New Char() {"#"c},
                             StringSplitOptions.RemoveEmptyEntries)

                            'Si son dos numeros-codificado-delimitado por comas, tenemos el id y el tipo
                            If arr.Length = 2 AndAlso IsNumeric(arr(0)) AndAlso IsNumeric(arr(1)) Then

                                'Añadimos el fichero-imagen-pdf
                                oRow = myDataTable.NewRow
                                oRow("Seleccionar") = 0
                                oRow("RutaCompleta") = fich.FullName
                                oRow("Imagen") = fich.Name
                                oRow("Carpeta") = sCarpeta

                                Dim dt2 As DataTable

                                dt2 = Datos.Select("up_TiposPropietariosDatos_Select", "@IdTipoPropietario", arr(0), "@IdPropietario", arr(1))

                                If Not dt2 Is Nothing AndAlso dt2.Rows.Count > 0 Then
                                    Dim oRegCliente As DataRow = dt2.Rows(0)
                                    oRow("Seleccionar") = 1
                                    oRow("Registro") = CStr(oRegCliente("Tipo")) & ": " & CStr(oRegCliente("Propietario"))
                                    ' sRegistro changes only when the lookup succeeds, but the ids
                                    ' below change for any well-formed code. Inherited rows can
                                    ' therefore carry ids whose owner was not found.
                                    sRegistro = CStr(oRegCliente("Tipo")) & ": " & CStr(oRegCliente("Propietario"))

                                    oRegCliente = Nothing
                                End If

                                oRow("IdTipoPropietario") = CInt(arr(0))
                                oRow("IdRegistro") = CInt(arr(1))
                                iIdTipoPropietario = CInt(arr(0))
                                iIdRegistro = CInt(arr(1))
                                myDataTable.Rows.Add(oRow)

                            End If

                        End If

                    End If

                Next

            Else

                ' A file with no barcode at all takes the owner of the last recognised file in the
                ' same folder. If a.pdf holds "#9#1234#" and its lookup succeeds, a following
                ' b.pdf with no code gets Seleccionar 1, the same Registro and ids 9 and 1234.
                ' Before any recognised file, the row has Seleccionar 0 and ids 0.
                If EtiquetasCogerCodigoBarrasAnterior AndAlso lista.Count = 0 Then

                    oRow = myDataTable.NewRow
                    oRow("Seleccionar") = 0
                    oRow("RutaCompleta") = fich.FullName
                    oRow("Imagen") = fich.Name
                    oRow("Carpeta") = sCarpeta

                    If sRegistro.Length > 0 Then
                        oRow("Seleccionar") = 1
                        oRow("Registro") = sRegistro
                    End If

                    oRow("IdTipoPropietario") = iIdTipoPropietario
                    oRow("IdRegistro") = iIdRegistro

                    myDataTable.Rows.Add(oRow)

                End If

            End If
        Next

        If bIncluirSubdirectorios Then

            For Each otroDir As DirectoryInfo In oDirectorio.GetDirectories()

                ' Subfolders are scanned with the extended sCarpeta and with inheritance turned
                ' off. The recursive call writes to the same shared myDataTable that it returns.
                myDataTable.Merge(EscanearCarpetas(otroDir.FullName, bIncluirSubdirectorios, sCarpeta, False))
            Next

        End If


        Return myDataTable

    End Function


End Class
