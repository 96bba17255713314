' A search form for file types that takes its grid, toolbar and search behaviour from a shared
' base and wires each toolbar button by storing an EventHandler in the button's Tag. The row
' selected in the grid supplies the id that the specific-fields editor, the delete check and the
' cleanup after a delete all use. The owner-type id set through IdCampoEspecificoTipoPropietario
' is shared state passed to both the editor and the delete cleanup, so callers should set it
' before those actions run.
Imports System.Windows.Forms

Public Class ArchivosTiposForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' Owner-type id forwarded to the specific-fields form and to the delete cleanup; it stays 0
    ''' unless the property is set.
    ''' </summary>
    Private iIdCampoEspecificoTipoPropietario As Integer

    Private bBuscarAlCargar As Boolean

    Public Property BuscarAlCargar() As Boolean
        Get
            Return bBuscarAlCargar
        End Get
        Set(value As Boolean)
            bBuscarAlCargar = value
        End Set
    End Property

    Public Property IdCampoEspecificoTipoPropietario() As Integer
        Get
            Return iIdCampoEspecificoTipoPropietario
        End Get
        Set(value As Integer)
            iIdCampoEspecificoTipoPropietario = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()

    End Sub


    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' These run after the base call, so they take precedence over any Tag the base gives the
        ' same buttons.
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)

        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Me.Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Me.Eliminar)

        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)

        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)

        Me.uxToolStripButtonCamposEspecificos.Tag = New EventHandler(AddressOf Me.ConfigurarCamposEspecificosPorTipoArchivo)
        
        Call Recursos.Comun.ControlUX.CargaIconos(Me)
    End Sub

    Public Overrides Sub PostInicializacion()
        ' The flag defaults to False, so the form opens without searching unless a caller sets
        ' BuscarAlCargar before initialisation finishes.
        If bBuscarAlCargar Then
            Me.Busqueda()
        End If
    End Sub

    Private Sub ConfigurarCamposEspecificosPorTipoArchivo(ByVal sender As Object, ByVal e As EventArgs)
        Dim frmCampos As CamposEspecificosModiForm = New CamposEspecificosModiForm

        Try
            ' Returns Nothing when no row is selected, which the branch below reports instead of
            ' opening the editor.
            Dim drwSel As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)

            If drwSel Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Campos específicos")
            Else
                ' CInt throws on a null or non-numeric id, and the Catch below logs it.
                frmCampos.IdPropietario = CInt(drwSel(NombreIdRegistro))
                frmCampos.IdCampoEspecificoTipoPropietario = iIdCampoEspecificoTipoPropietario
                frmCampos.Text = "Configurar campos específicos por tipo de archivo"
                frmCampos.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                ' Show is non-modal, so this handler returns as soon as the MDI child opens.
                frmCampos.Show()
            End If

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' The same edit form is returned for every action type, because tipoAccion is not
        ' consulted.
        Return New ArchivosTiposModiForm
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        ' No parameters or filter text are added, so searches run without extra filtering.
        Try
        Catch eError As Exception
            Recursos.Comun.ControlErrores.Log(eError, Me)
        End Try
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function
    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Try
            Dim drwSel As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)

            ' There is no null check here: with no row selected, the indexer throws, the Catch
            ' logs it and False blocks the delete.
            Dim dtbArchivos As DataTable = Recursos.Comun.Datos.Select("up_Archivos_Select", "@IdArchivoTipo", drwSel(NombreIdRegistro))

            ' A single file that uses this type is enough to refuse deletion, while zero rows
            ' allow it.
            If (dtbArchivos.Rows.Count > 0) Then
                MsgBox("Existen archivos con este tipo de archivo.", MsgBoxStyle.Information, "Comprobación")

                Return False
            Else
                Return True
            End If

        Catch eErr As Exception
            Recursos.Comun.ControlErrores.Log(eErr, Me)

            Return False
        End Try
    End Function

    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim idTipoPropietario As Integer
            Dim drwSel As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)

            If drwSel Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else
                ' The id is captured before the base delete, so the cleanup below does not depend
                ' on the grid selection afterwards.
                idTipoPropietario = CInt(drwSel(NombreIdRegistro))

                MyBase.Eliminar(sender, e)

                ' Specific fields are removed only when bResultadoEliminacion is true after the
                ' base delete, so a cancelled or failed delete leaves them in place.
                If bResultadoEliminacion Then
                    Recursos.Comun.Datos.Execute("up_CamposEspecificos_Delete_PropietarioCampo", "@IdCampoEspecificoTipoPropietario", iIdCampoEspecificoTipoPropietario, "@IdPropietarioCampo", idTipoPropietario)
                End If
            End If
        Catch eError As Exception
            ' The extra arguments log the error and give the user a message that the record could
            ' not be deleted.
            Call Recursos.Comun.ControlErrores.Log(eError, Me, True, "No se ha podido borrar el registro.")
        End Try

    End Sub

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
        ' Custom deletion contributes nothing here.
        Try
        Catch eError As Exception
            Recursos.Comun.ControlErrores.Log(eError, Me)
        End Try
    End Sub

End Class
