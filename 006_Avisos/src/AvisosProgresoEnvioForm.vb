' Shows per-recipient progress while notices are sent to rows of a DataTable. Before showing it,
' the caller sets the field names, the recipients table and optionally a test recipient. Load
' binds the grid columns to those fields, fills the grid from the table, loads four status bitmaps
' and paints the icons. The caller then reports each owner's start and finish through the two
' status methods, which write a state text into the matching DataRow and repaint every icon. The
' window cannot be closed while the exit button is disabled.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos

Public Class AvisosProgresoEnvioForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    ''' <summary>
    ''' Icons for pending, in progress, sent and error. They are loaded in Load, so a status call
    ''' made before Load paints Nothing into the icon cells.
    ''' </summary>
    Private myBitmapEnvioSinProcesar As Bitmap
    Private myBitmapEnvioEnProceso As Bitmap
    Private myBitmapEnvioRealizado As Bitmap
    Private myBitmapEnvioErroneo As Bitmap

#Region " Propiedades "
    Private _IdTipoEnvio As Integer
    Public Property IdTipoEnvio() As Integer
        Get
            Return _IdTipoEnvio
        End Get
        Set(ByVal value As Integer)
            _IdTipoEnvio = value
        End Set
    End Property

    ''' <summary>
    ''' The status methods write into these rows, but PintaGrid reads the state back from the grid
    ''' cells, so the grid must show these same rows.
    ''' </summary>
    Private _DataTableDestinatarios As DataTable
    Public Property DataTableDestinatarios() As DataTable
        Get
            Return _DataTableDestinatarios
        End Get
        Set(ByVal value As DataTable)
            _DataTableDestinatarios = value
        End Set
    End Property

    Private _CampoDestinatarios As String
    Public Property CampoDestinatarios() As String
        Get
            Return _CampoDestinatarios
        End Get
        Set(ByVal value As String)
            _CampoDestinatarios = value
        End Set
    End Property

    ''' <summary>
    ''' Column holding the owner id. Its values are compared as Integer, and null counts as 0.
    ''' </summary>
    Private _CampoIdPropietario As String
    Public Property CampoIdPropietario() As String
        Get
            Return _CampoIdPropietario
        End Get
        Set(ByVal value As String)
            _CampoIdPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' When not empty, it is appended to the note label and set as the window title.
    ''' </summary>
    Private _DestinatarioPrueba As String
    Public Property DestinatarioPrueba() As String
        Get
            Return _DestinatarioPrueba
        End Get
        Set(ByVal value As String)
            _DestinatarioPrueba = value
        End Set
    End Property
#End Region

#Region " AvisosOrdenModiForm_Load "
    Private Sub AvisosOrdenModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ControlUX.CargaIconos(Me)

            ' These are set before CargaGrid so the columns bind to the caller's field names.
            uxColumnIdPropietario.DataPropertyName = CampoIdPropietario
            uxColumnDestinatarios.DataPropertyName = CampoDestinatarios

            If Not String.IsNullOrEmpty(DestinatarioPrueba) Then
                uxlblNota.Text += DestinatarioPrueba
                uxlblNota.Visible = True
                Me.Text = "Progreso del envío de prueba a: " & DestinatarioPrueba
            End If

            ControlUX.CargaGrid(DataTableDestinatarios, uxgrd)

            ' Resource lookups by name. A missing name throws here and is logged, which also skips
            ' the first paint.
            myBitmapEnvioSinProcesar = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("PuntoGris16"), Bitmap)
            myBitmapEnvioEnProceso = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("PuntoAmarillo16"), Bitmap)
            myBitmapEnvioRealizado = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("PuntoVerde16"), Bitmap)
            myBitmapEnvioErroneo = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("PuntoRojo16"), Bitmap)

            PintaGrid()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " uxbtnSalir_Click "
    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Close()
    End Sub
#End Region

#Region " EstadoEnvioEnProceso "
    Public Sub EstadoEnvioEnProceso(ByVal idPropietario As Object)
        Try
            ' A value that is not numeric throws here. The error is logged and no row changes.
            Dim IdPropietarioDR As Integer = CInt(idPropietario)

            For Each DR As DataRow In DataTableDestinatarios.Rows
                ' Only the first row with this id is updated. Duplicate ids leave later rows
                ' unchanged, and an id of 0 matches a row with a null id.
                If CInt(IsNullOrNothing(DR(CampoIdPropietario), 0)) = IdPropietarioDR Then
                    ' This text must equal the literal PintaGrid checks for, or the icon will not
                    ' change.
                    DR(uxColumnEstadoEnvioAvisoPorEvento.DataPropertyName) = "En proceso"
                    Exit For
                End If
            Next

            ' Repaints every row, not just the one that changed.
            PintaGrid()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " EstadoEnvioRealizado "
    Public Sub EstadoEnvioRealizado(ByVal idPropietario As Object)
        Try
            Dim IdPropietarioDR As Integer = CInt(idPropietario)

            For Each DR As DataRow In DataTableDestinatarios.Rows
                If CInt(IsNullOrNothing(DR(CampoIdPropietario), 0)) = IdPropietarioDR Then
                    ' Same lookup as EstadoEnvioEnProceso, marking the row sent.
                    DR(uxColumnEstadoEnvioAvisoPorEvento.DataPropertyName) = "Enviado"
                    Exit For
                End If
            Next

            PintaGrid()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " PintaGrid "
    Private Sub PintaGrid()
        Try
            Dim DGVR As DataGridViewRow
            Dim Estado As String
            For Each DGVR In uxgrd.Rows
                ' A null state becomes an empty string, which is the not yet processed case.
                Estado = CStr(IsNullOrNothing(DGVR.Cells(uxColumnEstadoEnvioAvisoPorEvento.Index).Value, String.Empty))

                If Estado = String.Empty Then
                    ' An unprocessed row with no recipient value gets the error icon. For example,
                    ' a row with an empty recipient shows red from the first paint, before any
                    ' send.
                    If CStr(IsNullOrNothing(DGVR.Cells(uxColumnDestinatarios.Index).Value, String.Empty)) = String.Empty Then
                        CType(DGVR.Cells(uxColumnEstadoIcono.Index), DataGridViewImageCell).Value = myBitmapEnvioErroneo
                    Else
                        CType(DGVR.Cells(uxColumnEstadoIcono.Index), DataGridViewImageCell).Value = myBitmapEnvioSinProcesar
                    End If

                ElseIf Estado = "En proceso" Then
                    CType(DGVR.Cells(uxColumnEstadoIcono.Index), DataGridViewImageCell).Value = myBitmapEnvioEnProceso

                ElseIf Estado = "Enviado" Then
                    ' Any other state text leaves the existing icon as it is.
                    CType(DGVR.Cells(uxColumnEstadoIcono.Index), DataGridViewImageCell).Value = myBitmapEnvioRealizado
                End If

            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " HabilitarBotonSalir "
    ''' <summary>
    ''' The caller calls this when sending ends; it is the only shown way to allow closing.
    ''' </summary>
    Public Sub HabilitarBotonSalir()
        Try
            uxbtnSalir.Enabled = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " AvisosProgresoEnvioForm_FormClosing "
    Private Sub AvisosProgresoEnvioForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Cancelling here blocks the title-bar close and any Close call while the send is
            ' still running.
            If Not uxbtnSalir.Enabled Then
                e.Cancel = True
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

End Class
