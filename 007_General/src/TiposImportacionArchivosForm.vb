' A search form that lists file import types and acts on the grid's selected row. Each toolbar
' button carries its handler as an EventHandler in its Tag. Two owner-type ids must be set before
' PostInicializacion runs. They are checked there and then passed to the import routine, to the
' edit form and to the form that lists past imports. Import reads the FTP and path columns of the
' selected row, asks for confirmation and reports how many files
' ComunGeneral.Otros.ImportarArchivos returned.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun
Public Class TiposImportacionArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Propiedades"
    ''' <summary>
    ''' Owner-type id for the imported files. It goes to the import routine and to
    ''' ImportacionesArchivosForm, and a zero makes PostInicializacion log an error.
    ''' </summary>
    Private _IdTipoPropietarioArchivos_ImportacionArchivos As Integer
    Public Property IdTipoPropietarioArchivos_ImportacionArchivos() As Integer
        Get
            Return _IdTipoPropietarioArchivos_ImportacionArchivos
        End Get
        Set(value As Integer)
            _IdTipoPropietarioArchivos_ImportacionArchivos = value
        End Set
    End Property

    ''' <summary>
    ''' Owner-type id for the import-type records. It is copied into
    ''' InformacionArchivos.IdTipoPropietario and passed to the import routine and to the edit form.
    ''' </summary>
    Private _IdTipoPropietarioArchivos_TiposImportacionArchivos As Integer
    Public Property IdTipoPropietarioArchivos_TiposImportacionArchivos() As Integer
        Get
            Return _IdTipoPropietarioArchivos_TiposImportacionArchivos
        End Get
        Set(value As Integer)
            _IdTipoPropietarioArchivos_TiposImportacionArchivos = value
        End Set
    End Property
#End Region

#Region "Métodos públicos"
    ''' <summary>
    ''' Establece los manejadores asociados con las acciones disponibles
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base wiring runs first; the lines below then put each handler into its button's Tag
        ' instead of attaching it as a Click handler.
        MyBase.EstablecerManejadoresAcciones()
        'Acciones estándar
        Me.uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Me.Nuevo)
        Me.uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Me.Ver)
        Me.uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Me.Modificar)
        Me.uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Me.Eliminar)
        Me.uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Me.Salir)
        'Acciones sobre el filtrado del formulario
        Me.uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Me.Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Me.Buscar)
        'Acciones personalizadas
        Me.uxToolStripButtonImportar.Tag = New System.EventHandler(AddressOf Me.Importar)
        Me.uxToolStripButtonVerImportaciones.Tag = New System.EventHandler(AddressOf Me.VerImportacionesArchivos)
    End Sub
    ''' <summary>
    ''' Acciones adicionales tras la carga del formulario
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PostInicializacion()
        Try
            ' A zero throws inside the Try, so the error is only logged and the form stays open.
            ' The line that sets InformacionArchivos.IdTipoPropietario is then skipped, so that
            ' property keeps whatever value it had.
            If Me.IdTipoPropietarioArchivos_ImportacionArchivos = 0 Then
                Throw New Exception("La propiedad IdTipoPropietarioArchivos_ImportacionArchivos tiene un valor 0. No se pueden realizar importaciones de archivos.")
            End If

            If Me.IdTipoPropietarioArchivos_TiposImportacionArchivos = 0 Then
                Throw New Exception("La propiedad IdTipoPropietarioArchivos_TiposImportacionArchivos tiene un valor 0. No se pueden realizar importaciones de archivos.")
            End If

            Me.InformacionArchivos.IdTipoPropietario = Me.IdTipoPropietarioArchivos_TiposImportacionArchivos
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region "Manejadores de acciones"
    ''' <summary>
    ''' Importa los archivos de un tipo importacion de archivos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Importar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim registro As DataRow

            registro = ControlUX.CogeRegistroActual(Me.uxgrd)

            ' A Nothing result is treated as no selection; the user is told to pick a row and
            ' nothing is imported.
            If registro Is Nothing Then
                MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            Dim idTipoImportacionArchivo As Integer
            ' CInt on a DBNull id would throw, and the Catch below would log it.
            idTipoImportacionArchivo = CInt(registro.Item(Me.uxColumnIdTipoImportacionArchivo.DataPropertyName))
            Dim servidorFtp As String
            ' A null server becomes an empty string, and trailing slashes are removed, so
            ' "server/" becomes "server".
            servidorFtp = CStr(Datos.IsNullOrNothing(registro.Item(Me.uxColumnServidorFtp.DataPropertyName), String.Empty))
            servidorFtp = servidorFtp.TrimEnd("/"c)
            Dim usuario As String
            usuario = CStr(Datos.IsNullOrNothing(registro.Item(Me.uxColumnUsuarioFtp.DataPropertyName), String.Empty))
            Dim contraseña As String
            contraseña = CStr(Datos.IsNullOrNothing(registro.Item(Me.uxColumnContraseñaFtp.DataPropertyName), String.Empty))
            Dim rutaOrigen As String
            rutaOrigen = CStr(Datos.IsNullOrNothing(registro.Item(Me.uxColumnRutaOrigen.DataPropertyName), String.Empty))
            ' Both leading and trailing slashes are removed, so "/entrada/dia/" becomes
            ' "entrada/dia".
            rutaOrigen = rutaOrigen.TrimStart("/"c)
            rutaOrigen = rutaOrigen.TrimEnd("/"c)

            'Comprobamos si es un sitio ftp por el ftp:
            Dim sitioFtp As Boolean
            sitioFtp = Not String.IsNullOrEmpty(servidorFtp)

            ' DefaultButton2 makes No the default answer, so only an explicit Yes starts the
            ' import, which the message says also deletes the source files.
            If MsgBox("Todos los archivos contenidos en el directorio seleccionado se importarán a la base de datos y luego se eliminarán de su ubicación actual. ¿Desea continuar?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Atención") = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor

                Dim numeroFicherosImportados As Integer
                ' The routine gets both owner-type ids, the selected type id and the trimmed
                ' connection values, and its return value is reported as the number of imported
                ' files.
                numeroFicherosImportados = ComunGeneral.Otros.ImportarArchivos(Me.IdTipoPropietarioArchivos_ImportacionArchivos, Me.IdTipoPropietarioArchivos_TiposImportacionArchivos, idTipoImportacionArchivo, servidorFtp, usuario, contraseña, rutaOrigen)

                Me.Cursor = Cursors.Default
                MsgBox(numeroFicherosImportados & " archivos fueron importados con éxito.", MsgBoxStyle.Information, "Información")

            End If
        Catch ex As Exception
            ' This resets the wait cursor set before the import, because an exception thrown by
            ' the import call skips the reset in the Try block.
            Me.Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal list of past imports for the selected import type, filtered by the import
    ''' owner-type id.
    ''' </summary>
    Private Sub VerImportacionesArchivos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim registro As DataRow

            registro = ControlUX.CogeRegistroActual(Me.uxgrd)

            If registro Is Nothing Then
                MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Exclamation, "Atención")
                Exit Sub
            End If

            Dim formImportacionesArchivosForm As New ImportacionesArchivosForm
            formImportacionesArchivosForm.IdTipoPropietarioArchivos = Me.IdTipoPropietarioArchivos_ImportacionArchivos
            formImportacionesArchivosForm.IdTipoImportacionArchivo = CInt(registro.Item(Me.uxColumnIdTipoImportacionArchivo.DataPropertyName))
            ' Setting the global main form as MdiParent makes the list open as a child window
            ' inside it.
            formImportacionesArchivosForm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            formImportacionesArchivosForm.Show()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region "Acciones personalizadas del formulario"

#End Region

#Region "Métodos base ControlUX.GalvaraFormBusqueda"
    ''' <summary>
    ''' Every action type gets a new TiposImportacionArchivosModiForm, because tipoAccion is not
    ''' read. Both owner-type ids are copied so the edit form works with the same owners.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20

        Dim formEdicion As New TiposImportacionArchivosModiForm

        Try
            formEdicion.IdTipoPropietarioArchivos_ImportacionArchivos = Me.IdTipoPropietarioArchivos_ImportacionArchivos
            formEdicion.IdTipoPropietarioArchivos_TiposImportacionArchivos = Me.IdTipoPropietarioArchivos_TiposImportacionArchivos
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

        Return formEdicion
    End Function

    ''' <summary>
    ''' No parameters or filter text are added, so both ByRef arguments come back unchanged.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(id As Object) As Object
        'No se debe manipular
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Returning True means this form never blocks a deletion.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        'No se debe manipular
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(id As Integer)

    End Sub
#End Region
End Class
