' Shows the change history of one database record in a read-only grid. PostInicializacion calls
' the select procedure with the history-table id and record id, and joins the returned XML
' fragments under one root. It reads that XML into a DataSet and labels each row with an action.
' Once the form is shown, it highlights the cells that changed between neighbouring rows. The
' properties must be set before PostInicializacion runs, because it reads their backing fields
' directly.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Public Class HistoricosLineaForm
    Inherits GalvaraFormBusqueda20

#Region "Declaraciones Propiedad"
    ''' <summary>
    ''' Parameters for the select procedure.
    ''' </summary>
    Protected iIdHistoricoModificacionTabla As Integer
    Protected iIdRegistro As Integer
    ''' <summary>
    ''' Must equal the element name of the rows in the returned XML, since the grid binds to the
    ''' DataSet table of that name; if no table has that name, the row loop throws and the catch
    ''' only logs.
    ''' </summary>
    Protected sTabla As String
    Protected sNombreTabla As String
    ''' <summary>
    ''' When true, the current-record XML is left out and the newest history row is labelled
    ''' "Borrado" instead of "Modificado".
    ''' </summary>
    Protected bBorrado As Boolean

    Private bPermitirConfiguracionMenuGrid As Boolean = True
#End Region

#Region "Propiedades"
#Region "Accesibles"
    <System.ComponentModel.Category("Varios (acceso a datos)")>
    <System.ComponentModel.Description("Obtiene o establece si permite la configuracion del Menu Grid.")>
    <System.ComponentModel.Browsable(True)>
    Public Property PermitirConfiguracionMenuGrid() As Boolean
        Get
            Return bPermitirConfiguracionMenuGrid
        End Get
        Set(ByVal Value As Boolean)
            bPermitirConfiguracionMenuGrid = Value
        End Set
    End Property


    Public Property IdHistoricoModificacionTabla() As Integer
        Get
            Return iIdHistoricoModificacionTabla
        End Get
        Set(ByVal Value As Integer)
            iIdHistoricoModificacionTabla = Value
        End Set
    End Property
    Public Property IdRegistro() As Integer
        Get
            Return iIdRegistro
        End Get
        Set(ByVal Value As Integer)
            iIdRegistro = Value
        End Set
    End Property
    Public Property Tabla() As String
        Get
            Return sTabla
        End Get
        Set(ByVal Value As String)
            sTabla = Value
        End Set
    End Property
    Public Property NombreTabla() As String
        Get
            Return sNombreTabla
        End Get
        Set(ByVal Value As String)
            sNombreTabla = Value
        End Set
    End Property
    Public Property Borrado() As Boolean
        Get
            Return bBorrado
        End Get
        Set(ByVal Value As Boolean)
            bBorrado = Value
        End Set
    End Property
#End Region
#End Region

    ''' <summary>
    ''' Removes every toolbar button and both toolbars, so the base search form's new, view, modify,
    ''' delete, filter and search actions are not offered from the bar.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        'Cablear permisos del MenuGrid
        uxMenuGrid.PermitirConfiguracion = bPermitirConfiguracionMenuGrid

        'Eliminar botones para que no salgan en la barra
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonSalir)
        EliminaBotonBarra(uxToolStripDatos, uxToolStripButtonFiltrar)
        EliminaBotonBarra(uxToolStripDatos, uxToolStripButtonBuscar)
        EliminaBarra(uxToolStripGeneral)
        EliminaBarra(uxToolStripDatos)
    End Sub
    Public Overrides Sub EstablecerManejadoresAcciones()
        'Manejador establecido a esta clase no usable cuando va como dialogo de selección, 
        'genera una doble llamada a la Busqueda, una al terminar de cargar (PostInicializacion)
        'y una al pulsar el botón de buscar.
        MyBase.EstablecerManejadoresAcciones()
    End Sub
    Public Overrides Sub PostInicializacion()
        Dim gpParametros As New Datos.GestorParametros
        Dim sXMLGeneral As New StringBuilder
        Dim dsDatos As New DataSet
        Try
            'Para que no falle en tiempo de diseño.
            If GLOBAL_TiempoDiseno Then
                Return
            End If

            'Cargar los datos
            gpParametros.Add("@IdHistoricoModificacionTabla", iIdHistoricoModificacionTabla)
            gpParametros.Add("@IdRegistro", iIdRegistro)

            ' The result must hold at least two tables: table 1 with the current record's XML in
            ' its first cell, and table 0 with one "RegistroXML" fragment per history entry.
            Dim dsResultado As DataSet = SelectDataSet(ProcSelect, gpParametros)

            sXMLGeneral.Append("<?xml version='1.0' encoding='utf-8' ?><XML>")
            ' The current version goes before the history fragments, so it becomes the first row;
            ' it is skipped for a deleted record.
            If Not dsResultado.Tables(1) Is Nothing AndAlso dsResultado.Tables(1).Rows.Count > 0 AndAlso Not bBorrado Then
                sXMLGeneral.Append(CType(dsResultado.Tables(1).Rows(0)(0), String))
            End If
            If Not dsResultado.Tables(0) Is Nothing AndAlso dsResultado.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsResultado.Tables(0).Rows.Count - 1
                    sXMLGeneral.Append(dsResultado.Tables(0).Rows(i).Item("RegistroXML"))
                Next
            End If
            sXMLGeneral.Append("</XML>")

            Dim stream As StringReader = New StringReader(sXMLGeneral.ToString)
            ' Auto mode infers the schema from the XML, so the columns depend on the elements
            ' present in the fragments.
            dsDatos.ReadXml(stream, XmlReadMode.Auto)
            ' Extra display column, filled below with the action each version represents.
            dsDatos.Tables(sTabla).Columns.Add("Accion", Type.GetType("System.String"))


            For i = 0 To dsDatos.Tables(sTabla).Rows.Count - 1
                If dsDatos.Tables(sTabla).Rows(i).Item("FechaModificacion") IsNot DBNull.Value Then
                    'Formateamos la fecha
                    dsDatos.Tables(sTabla).Rows(i).Item("FechaModificacion") = String.Format("{0:G}", CDate(dsDatos.Tables(sTabla).Rows(i).Item("FechaModificacion")))
                    ' Rows run from newest to oldest, and Select Case takes the first matching
                    ' branch. With 3 rows, row 0 is "Modificado" or "Borrado", row 1 is
                    ' "Modificado" and row 2 is "Insertado". With a single row, Case 0 matches
                    ' first, so that row is never labelled "Insertado".
                    Select Case i
                        Case 0
                            If bBorrado Then
                                dsDatos.Tables(sTabla).Rows(i).Item("Accion") = "Borrado"
                            Else
                                dsDatos.Tables(sTabla).Rows(i).Item("Accion") = "Modificado"
                            End If
                        Case dsDatos.Tables(sTabla).Rows.Count - 1
                            dsDatos.Tables(sTabla).Rows(i).Item("Accion") = "Insertado"
                        Case Else
                            dsDatos.Tables(sTabla).Rows(i).Item("Accion") = "Modificado"
                    End Select
                ElseIf dsDatos.Tables(0).Rows(i).Item("FechaModificacion") IsNot DBNull.Value Then
                    'Formateamos la fecha
                    dsDatos.Tables(0).Rows(i).Item("FechaModificacion") = String.Format("{0:G}", CDate(dsDatos.Tables(0).Rows(i).Item("FechaModificacion")))
                    Select Case i
                        Case 0
                            If bBorrado Then
                                dsDatos.Tables(0).Rows(i).Item("Accion") = "Borrado"
                            Else
                                dsDatos.Tables(0).Rows(i).Item("Accion") = "Modificado"
                            End If
                        Case dsDatos.Tables(0).Rows.Count - 1
                            dsDatos.Tables(0).Rows(i).Item("Accion") = "Insertado"
                        Case Else
                            dsDatos.Tables(0).Rows(i).Item("Accion") = "Modificado"
                    End Select
                End If
            Next

            ' Binding happens here, so the grid rows exist by the time the Shown handler compares
            ' them.
            uxgrd.DataSource = dsDatos
            uxgrd.DataMember = sTabla

            'Muestra el nombre de la tabla en la cabecera
            Me.Text = sNombreTabla
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after PostInicializacion has filled the grid, because the cells must already exist
    ''' before their style can be set.
    ''' </summary>
    Private Sub HistoricosLineaForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            If GLOBAL_TiempoDiseno Then
                Return
            End If

            'Resaltamos los campos modificados desde el anterior
            For i = 1 To uxgrd.Rows.Count - 1
                ' Stops before the last grid column, so that column is never compared.
                For j = 0 To uxgrd.Columns.Count - 2
                    ' The identity and modification date differ between versions anyway, so they
                    ' are not highlighted.
                    If Not uxgrd.Columns(j).Name = "IdIdentidad" AndAlso Not uxgrd.Columns(j).Name = "FechaModificacion" Then
                        If Not Object.Equals(uxgrd.Rows(i).Cells(j).Value, uxgrd.Rows(i - 1).Cells(j).Value) Then
                            ' Colours the newer row's cell. For example, if row 0 and row 1 hold
                            ' different values in a column, that cell in row 0 turns salmon,
                            ' showing what changed in that version.
                            uxgrd.Rows(i - 1).Cells(j).Style.BackColor = Color.Salmon
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Returns a plain edit form; no edit action is wired from this form's toolbars.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim frmMant As GalvaraFormModi20
        frmMant = New GalvaraFormModi20
        Return frmMant
    End Function

    ''' <summary>
    ''' No filters apply; the data comes only from the id properties.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    ''' <summary>
    ''' Loading is done in PostInicializacion, not through the base form's id-based load, so this
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Returns true without checking anything, and the delete below does nothing.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub
End Class
