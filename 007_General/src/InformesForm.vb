' Lists reports in a grid and opens the stored file of the selected one, in its main or beta
' version, in a viewer window inside the main MDI form. The New, Modify and Delete buttons are
' removed before initialization, and the remaining buttons get their handlers through their Tag
' after the base wiring runs. Both viewing handlers follow the same path: read the current grid
' row, fetch the full record by id, write the binary column to a temp file named after the row's
' Nombre, and hand that path to VisualizadorForm. The overridable data hooks are empty or return
' fixed values.
Imports System.Windows.Forms
Imports System.Drawing
Imports Recursos
Imports Recursos.Comun.Extensiones
Imports Recursos.Comun.Estados
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlUX

Public Class InformesForm

#Region "Eventos"

    ''' <summary>
    ''' Runs before initialization, so these three buttons never appear on the general toolbar of
    ''' this form.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        'Aquí se ocultan los botones que no interesan
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base wiring runs first, so the Tag values assigned below overwrite whatever the base
        ' set on these same buttons.
        MyBase.EstablecerManejadoresAcciones()
        'Aquí se establecen todos los controladores propios de cada botón de acción (Tag = Añadir..., Modificar..., Eliminar..., Filtrar..., Buscar...)
        '+ Manejador botones formulario específico                
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)
        uxToolStripButtonVisualizar.Tag = New EventHandler(AddressOf Me.Visualizar)
        uxToolStripButtonVisualizarBeta.Tag = New EventHandler(AddressOf Me.VisualizarBeta)
    End Sub

    Private Sub Visualizar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim registroBase As DataRow
        Dim resRegistro As DataRow
        Dim contenido() As Byte
        Dim nombreArchivo As String
        Dim visor As VisualizadorForm

        ' Returns Nothing when no row is current, which leads to the "please select" message at
        ' the end.
        registroBase = CogeRegistroActual(uxgrd)
        If registroBase IsNot Nothing Then
            ' The binary content is read from the record returned by up_Informes_Select for this
            ' row's id, not from the grid row itself.
            resRegistro = SelectRegistro("up_Informes_Select", "@IdInforme", registroBase(NombreIdRegistro))
            ' A NULL Informe column means no file is stored, so the information message is shown
            ' instead of opening the viewer.
            If Not resRegistro.IsNull("Informe") Then
                contenido = CType(resRegistro("Informe"), Byte())
                ' GetTempPath ends with a separator, so a Nombre of "Ventas.rpt" becomes the temp
                ' folder plus "Ventas.rpt", and the name must carry its own extension.
                nombreArchivo = System.IO.Path.GetTempPath & CStr(registroBase("Nombre"))
                ConvertirBinarioEnArchivo(nombreArchivo, contenido)
                visor = New VisualizadorForm()
                visor.MdiParent = GLOBAL_FormularioPrincipalInstancia
                ' El filtro 0=1 hace que no se abra ni la base de datos ni el dts Poner filtro '0=1'
                visor.Filtro = "0 = 1"
                ' The viewer receives only the path of the temp file, not the bytes.
                visor.Ruta = nombreArchivo
                visor.Show()
            Else
                MsgBox("Este registro no tiene un informe asociado.", MsgBoxStyle.Information, "Visualizar")
            End If
        Else
            MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information, "Visualizar")
        End If
    End Sub

    Private Sub VisualizarBeta(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim registroBase As DataRow
        Dim resRegistro As DataRow
        Dim contenido() As Byte
        Dim nombreArchivo As String
        Dim visor As VisualizadorForm

        registroBase = CogeRegistroActual(uxgrd)
        If registroBase IsNot Nothing Then
            resRegistro = SelectRegistro("up_Informes_Select", "@IdInforme", registroBase(NombreIdRegistro))
            ' Same flow as Visualizar but reads InformeBeta, so a record can have one version
            ' stored without the other.
            If Not resRegistro.IsNull("InformeBeta") Then
                contenido = CType(resRegistro("InformeBeta"), Byte())
                nombreArchivo = System.IO.Path.GetTempPath & CStr(registroBase("Nombre"))
                ConvertirBinarioEnArchivo(nombreArchivo, contenido)
                visor = New VisualizadorForm()
                visor.MdiParent = GLOBAL_FormularioPrincipalInstancia
                ' El filtro 0=1 hace que no se abra ni la base de datos ni el dts Poner filtro '0=1'
                visor.Filtro = "0 = 1"
                visor.Ruta = nombreArchivo
                visor.Show()
            Else
                MsgBox("Este registro no tiene un informe beta asociado.", MsgBoxStyle.Information, "Visualizar beta")
            End If
        Else
            MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information, "Visualizar beta")
        End If
    End Sub

#End Region

#Region "Métodos sobrecargables"

    ''' <summary>
    ''' The edit form is always InformesModiForm, whatever tipoAccion is requested.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim f As New InformesModiForm
        Return f
    End Function

    ''' <summary>
    ''' Adds no parameters and leaves cadenaFiltrado unchanged.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    ''' <summary>
    ''' Returns no data for any id.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    ''' <summary>
    ''' Always allows deletion, and EliminarPersonalizado below does nothing for any id.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

#End Region

End Class
