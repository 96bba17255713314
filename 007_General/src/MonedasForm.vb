' Manages the currency list form: it wires each toolbar button to a handler, opens a per-currency
' conversion history dialog, and uses MonedasModiForm as the editor for standard actions. The
' download action saves a rates XML feed to a temporary file and reads it forward-only. A "Cube"
' element with a time attribute sets the date used for every later currency and rate "Cube". Each
' of those is inserted through up_MonedasHistoricoConversiones_Insert. The whole import stops if
' history rows already exist for that date.
Imports System.Xml
Imports System.Xml.XPath
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos

Public Class MonedasForm

    Public Sub New()

        InitializeComponent()
    End Sub

    Public Overrides Sub PreInicializacion()
        MyBase.PreInicializacion()


    End Sub


    ''' <summary>
    ''' Handlers are stored as EventHandler objects in each button's Tag instead of being attached
    ''' to the Click event.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        Me.uxToolStripButtonDescargarUltimasConversiones.Tag = New EventHandler(AddressOf DescargarUltimasConversiones)
        Me.uxToolStripButtonHistoricoConversiones.Tag = New EventHandler(AddressOf HistoricoConversiones)
    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()
    End Sub

    Private Sub HistoricoConversiones(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim laFilaActual As DataRow

        ' The dialog is created before the selection check, so it is built even when nothing is
        ' selected; it is only shown once an id is available.
        Dim frm As New MonedasHistoricoConversionesForm
        Try
            laFilaActual = CogeRegistroActual(uxgrd)
            If laFilaActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Histórico de conversión")
                Return
            End If

            ' NombreIdRegistro supplies the id column name, so the dialog receives the selected
            ' currency's key.
            frm.IdMoneda = laFilaActual(Me.NombreIdRegistro)
            frm.ShowDialog()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub DescargarUltimasConversiones(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim documentoXml As Xml.XmlTextReader
        Dim fechaConversion As Date

        Try
            If MsgBox("¿Desea actualizar las conversiones de todas las monedas?" & vbNewLine & "Es necesario internet para realizar este proceso.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Actualización de conversiones") = MsgBoxResult.Yes Then
                ' A leftover file from an interrupted run is removed first, because DownloadFile
                ' without the overwrite flag throws when the target already exists.
                If Dir(System.IO.Path.GetTempPath & "Conversiones.xml", FileAttribute.Normal) = "Conversiones.xml" Then
                    Kill(System.IO.Path.GetTempPath & "Conversiones.xml")
                End If
                ' TLS 1.2 is OR-ed into the process-wide protocol set, so protocols already
                ' enabled stay enabled.
                System.Net.ServicePointManager.SecurityProtocol = System.Net.ServicePointManager.SecurityProtocol Or System.Net.SecurityProtocolType.Tls12
                My.Computer.Network.DownloadFile(My.MySettings.Default.UrlConversionesMonedas, System.IO.Path.GetTempPath & "Conversiones.xml")

                documentoXml = New Xml.XmlTextReader(System.IO.Path.GetTempPath & "Conversiones.xml")
                ' With no resolver, external DTDs or entities referenced by the downloaded file
                ' are not fetched.
                documentoXml.XmlResolver = Nothing

                ' Para que cuando haga el salto de linea no nos meta nada mas...fastidia procesarlo luego
                documentoXml.WhitespaceHandling = Xml.WhitespaceHandling.None
                documentoXml.Read()
                While Not documentoXml.EOF

                    ' The loop reads before inspecting, so the node reached by the first Read is
                    ' never checked. At the end the last Read leaves an empty Name, and EOF ends
                    ' the loop.
                    documentoXml.Read()
                    ' End tags named Cube also match here; GetAttribute returns Nothing for them,
                    ' which IsNullOrNothing turns into an empty string, so they are skipped.
                    If documentoXml.Name = "Cube" Then
                        If CStr(IsNullOrNothing(documentoXml.GetAttribute("time"), String.Empty)) <> String.Empty Then
                            Dim dt As New DataTable
                            fechaConversion = CDate(documentoXml.GetAttribute("time"))

                            dt = Recursos.Comun.Datos.Select("up_MonedasHistoricoConversiones_Select", "@FechaConversionDesde", fechaConversion, "@FechaConversionHasta", fechaConversion)
                            ' Any existing row for the feed date abandons the entire import before
                            ' anything is inserted. The temporary file is left behind and is
                            ' deleted on the next run.
                            If dt.Rows.Count > 0 Then
                                documentoXml.Close()
                                MsgBox("No existen actualizaciones posteriores.", MsgBoxStyle.Information, "Actualizar")
                                Return
                            End If
                        End If
                        If CStr(IsNullOrNothing(documentoXml.GetAttribute("currency"), String.Empty)) <> String.Empty And CStr(IsNullOrNothing(documentoXml.GetAttribute("rate"), String.Empty)) <> String.Empty Then
                            Dim parametros As New Datos.GestorParametros
                            Dim codigo As String
                            Dim conversion As Decimal

                            codigo = documentoXml.GetAttribute("currency")
                            ' The feed uses a dot as the decimal separator, whatever the culture.
                            conversion = Xml.XmlConvert.ToDecimal(documentoXml.GetAttribute("rate"))

                            ' The id is passed as InputOutput with 0; whatever the procedure
                            ' writes back is not read here.
                            parametros.Add("@IdMonedaHistoricoConversion", 0, Data.ParameterDirection.InputOutput)
                            parametros.Add("@Codigo", codigo)
                            parametros.Add("@Conversion", conversion)
                            ' This is the date from the most recent time-bearing Cube; a rate
                            ' appearing before any such element would be stored with the default
                            ' Date value.
                            parametros.Add("@FechaConversion", fechaConversion)
                            parametros.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                            Recursos.Comun.Datos.Execute("up_MonedasHistoricoConversiones_Insert", parametros)
                        End If
                    End If
                End While
                documentoXml.Close()
                Kill(System.IO.Path.GetTempPath & "Conversiones.xml")
                MsgBox("Se ha realizado la actualización", MsgBoxStyle.Information, "Actualización correcta")
            End If
        Catch ex As Exception
            Log(ex, Me)
            ' The temporary file is removed after a failure too, so the next download starts
            ' clean.
            If Dir(System.IO.Path.GetTempPath & "Conversiones.xml", FileAttribute.Normal) = "Conversiones.xml" Then
                Kill(System.IO.Path.GetTempPath & "Conversiones.xml")
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Every action type gets the same editor form.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Return New MonedasModiForm
    End Function

    ''' <summary>
    ''' No filter parameters or filter text are added, so the list is loaded unfiltered.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return MyBase.CargarDatos(id)
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Deletion is never blocked by a pre-check.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub


End Class
