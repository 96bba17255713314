Imports System.Data.SqlClient

Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.ModuloArchivos

Imports Avisos.ComunAvisos

Namespace ComunAvisos
  ''' <summary>
  ''' Wraps a stored file as an attachment. The shared Crear functions store the file through
  ''' GestorArchivos2 or look it up, then build the instance through the private constructor, so
  ''' callers get either a filled attachment or Nothing after the error has been logged.
  ''' </summary>
  Public Class ArchivoAdjunto

#Region "Declaraciones "

    ''' <summary>
    ''' Id read back from the Archivo after CrearArchivo, or taken from the IdArchivo column when
    ''' attachments are loaded from a list of ids.
    ''' </summary>
    Private iIdArchivo As Integer
    ''' <summary>
    ''' Content and path: the constructor requires at least one of them, and which ones are filled
    ''' depends on the Crear overload used.
    ''' </summary>
    Private btBinario As Byte()
    Private sRuta As String
    Private sNombre As String

#End Region

#Region " Propiedades "

    Public ReadOnly Property IdArchivo() As Integer
      Get
        Return iIdArchivo
      End Get
    End Property

    Public ReadOnly Property Binario() As Byte()
      Get
        Return btBinario
      End Get
    End Property

    Public ReadOnly Property Ruta() As String
      Get
        Return sRuta
      End Get
    End Property

    Public ReadOnly Property Nombre() As String
      Get
        Return sNombre
      End Get
    End Property

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Private, so instances come only from the Crear functions. It rejects an attachment with
    ''' neither content nor path, or with an empty name, and rethrows so the calling function's
    ''' Catch turns the failure into Nothing.
    ''' </summary>
    Private Sub New(ByVal idArchivo As Integer, ByVal binario As Byte(), ByVal ruta As String, ByVal nombre As String)

      Try

        If binario Is Nothing AndAlso String.IsNullOrEmpty(ruta) Then
          Throw New Exception("Los parámetros ""binario"" y ""ruta"" no tienen valor asignado. Al menos uno de los dos debe tener un valor.")
        End If

        If String.IsNullOrEmpty(nombre) Then
          Throw New Exception("El parámetro ""nombre"" tiene un valor de cadena vacía.")
        End If

        iIdArchivo = idArchivo
        btBinario = binario
        sRuta = ruta
        sNombre = nombre

      Catch ex As Exception
        ' Shown once, by the Crear function that called this.
        ControlErrores.LogModulo(ex, Me, False)
        Throw
      End Try

    End Sub

#End Region

#Region " Métodos públicos "

    ''' <summary>
    ''' Reads the file at rutaArchivo into bytes and stores it as version 1.0, physical and
    ''' read-only. It returns an attachment that keeps the path and id but not the bytes. Any
    ''' failure, including an unreadable path or an empty name, is logged and gives Nothing.
    ''' </summary>
    Public Shared Function CrearArchivoAdjunto(ByVal rutaArchivo As String, ByVal nombreArchivo As String) As ArchivoAdjunto
      Try
        Dim oArchivo As New Archivo

        ' Id starts at 0. The value passed to the constructor is read from oArchivo after
        ' CrearArchivo, so it reflects whatever that call set on it.
        oArchivo.IdArchivo = 0
        oArchivo.Nombre = nombreArchivo
        oArchivo.Documento = nombreArchivo
        oArchivo.VersionPrincipal = 1
        oArchivo.VersionSecundaria = 0
        oArchivo.FechaCreacionArchivo = DateTime.Now
        oArchivo.FechaModificacionArchivo = DateTime.Now
        oArchivo.ModoGuardado = TipoModoGuardado.Fisico
        oArchivo.ModoTrabajo = TipoModoTrabajo.SoloLectura
        oArchivo.ArchivoBinario = Datos.ConvertirArchivoEnBinario(rutaArchivo)

        Dim gestorArchivos As New GestorArchivos2
        gestorArchivos.CrearArchivo(oArchivo, Nothing, False)

        Return New ArchivoAdjunto(oArchivo.IdArchivo, Nothing, rutaArchivo, nombreArchivo)

      Catch ex As Exception
        ControlErrores.LogModulo(ex)
        Return Nothing
      End Try

    End Function

    ''' <summary>
    ''' Stores the file the same way as the path overload, but from bytes already in memory. The
    ''' attachment keeps the bytes with an empty path, so a Nothing array fails the constructor
    ''' check and the function returns Nothing.
    ''' </summary>
    Public Shared Function CrearArchivoAdjunto(ByVal archivo As Byte(), ByVal nombreArchivo As String) As ArchivoAdjunto
      Try
        Dim oArchivo As New Archivo
        Dim gestorArchivos As New GestorArchivos2

        oArchivo.IdArchivo = 0
        oArchivo.Nombre = nombreArchivo
        oArchivo.Documento = nombreArchivo
        oArchivo.VersionPrincipal = 1
        oArchivo.VersionSecundaria = 0
        oArchivo.FechaCreacionArchivo = DateTime.Now
        oArchivo.FechaModificacionArchivo = DateTime.Now
        oArchivo.ModoGuardado = TipoModoGuardado.Fisico
        oArchivo.ModoTrabajo = TipoModoTrabajo.SoloLectura
        oArchivo.ArchivoBinario = archivo

        gestorArchivos.CrearArchivo(oArchivo, Nothing, False)

        Return New ArchivoAdjunto(oArchivo.IdArchivo, archivo, String.Empty, nombreArchivo)

      Catch ex As Exception
        ControlErrores.LogModulo(ex)
        Return Nothing
      End Try
    End Function

    Public Shared Function CrearListaArchivosAdjuntos(ByVal cadenaIdsArchivos As String) As List(Of ArchivoAdjunto)
      Dim gestorArchivos As New GestorArchivos2
      Dim dtArchivo As DataTable
      Dim gestor As GestorParametros
      Dim listaArchivosAdjuntos As New List(Of ArchivoAdjunto)

      Try

        For Each idArchivo As String In CogeListaValores(cadenaIdsArchivos, ","c)
          gestor = New GestorParametros
          gestor.Add("@IdArchivo", CInt(idArchivo))

          dtArchivo = gestorArchivos.ObtenerArchivos(gestor)

          If Not dtArchivo Is Nothing AndAlso dtArchivo.Rows.Count > 0 Then
            ' Only id, path and name are loaded and Binario stays Nothing, which the constructor
            ' accepts because RutaDestino supplies a path. A DBNull in either text column makes
            ' CStr throw.
            listaArchivosAdjuntos.Add(New ArchivoAdjunto(CType(dtArchivo.Rows(0)("IdArchivo"), Integer), Nothing, CStr(dtArchivo.Rows(0)("RutaDestino")), CStr(dtArchivo.Rows(0)("Nombre"))))
          End If
        Next idArchivo

        Return listaArchivosAdjuntos

      Catch ex As Exception
        ControlErrores.LogModulo(ex)
        Return Nothing
      End Try
    End Function

    ''' <summary>
    ''' Creates one stored file per row of archivos, naming each from campoNombreArchivo, and
    ''' returns the attachments in row order. A failure on any row returns Nothing, even though
    ''' files for earlier rows were already created.
    ''' </summary>
    Public Shared Function CrearListaArchivosAdjuntos(ByVal archivos As DataTable, ByVal campoBinarioArchivo As String, ByVal campoRutaArchivo As String, ByVal campoNombreArchivo As String) As List(Of ArchivoAdjunto)
      Try

        If archivos Is Nothing Then
          Throw New Exception("El parámetro ""archivos"" tiene un valor Nothing.")
        End If

        If String.IsNullOrEmpty(campoBinarioArchivo) AndAlso String.IsNullOrEmpty(campoRutaArchivo) Then
          Throw New Exception("Los parámetros ""campoBinarioArchivo"" y ""campoRutaArchivo"" tienen un valor de cadena vacía. Al menos uno de los dos debe tener un valor.")
        End If

        Dim oArchivo As Archivo
        Dim gestorArchivos As GestorArchivos2
        Dim sRuta As String = string.empty
        Dim listaArchivos As New List(Of ArchivoAdjunto)

        For Each archivo As DataRow In archivos.Rows
          oArchivo = New Archivo
          gestorArchivos = New GestorArchivos2
          ' Reset for each row, so a row that uses the binary column does not inherit the previous
          ' row's path.
          sRuta = String.Empty

          oArchivo.IdArchivo = 0
          oArchivo.Nombre = CStr(archivo(campoNombreArchivo))
          oArchivo.Documento = CStr(archivo(campoNombreArchivo))
          oArchivo.VersionPrincipal = 1
          oArchivo.VersionSecundaria = 0
          oArchivo.FechaCreacionArchivo = DateTime.Now
          oArchivo.FechaModificacionArchivo = DateTime.Now
          oArchivo.ModoGuardado = TipoModoGuardado.Fisico
          oArchivo.ModoTrabajo = TipoModoTrabajo.SoloLectura
          ' The binary column wins when it is named and not DBNull; otherwise the file at the path
          ' column is read and that path is kept. With campoRutaArchivo empty, a DBNull binary
          ' leads to a lookup by an empty column name, which throws.
          If Not String.IsNullOrEmpty(campoBinarioArchivo) AndAlso Not archivo(campoBinarioArchivo) Is DBNull.Value Then
            oArchivo.ArchivoBinario = CType(archivo(campoBinarioArchivo), Byte())
          Else
            oArchivo.ArchivoBinario = Datos.ConvertirArchivoEnBinario(CStr(archivo(campoRutaArchivo)))
            sRuta = CStr(archivo(campoRutaArchivo))
          End If

          gestorArchivos.CrearArchivo(oArchivo, Nothing, False)

          ' Attachments from this overload always carry the bytes, plus the path when the bytes
          ' were read from disk.
          listaArchivos.Add(New ArchivoAdjunto(oArchivo.IdArchivo, oArchivo.ArchivoBinario, sRuta, oArchivo.Nombre))
        Next archivo

        Return listaArchivos

      Catch ex As Exception
        ControlErrores.LogModulo(ex)
        Return Nothing
      End Try
    End Function

#End Region
   
  End Class
End Namespace
