' Edits the attachments of a single notice inside a DataTable that the caller may supply and that
' may also hold rows for other notices. On load, the form binds its grid columns to the caller's
' column names and makes sure the table has those columns. It then copies only the rows for
' IdAviso into a private working table, which is the one shown in the grid. Adding and deleting
' files change only that working copy. When the form closes, or Aceptar is clicked, Salir builds a
' new shared table from the other notices' rows plus the working rows. IdAviso and the Campo*
' properties must be set before the form is shown.
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports System.Windows.Forms
Imports System.IO

Public Class AvisosArchivosAdjuntosForm

#Region "Public Properties"
    Dim iIdAviso As Integer
    Public Property IdAviso() As Integer
        Get
            Return iIdAviso
        End Get
        Set(ByVal value As Integer)
            iIdAviso = value
        End Set
    End Property

    ''' <summary>
    ''' Shared table in and out. After Salir runs, this field refers to a new DataTable, so the
    ''' caller must read ArchivosAdjuntos again once the form closes to get the result.
    ''' </summary>
    Dim myDataTableArchivosAdjuntos As DataTable
    Public Property ArchivosAdjuntos() As DataTable
        Get
            Return MyDataTableArchivosAdjuntos
        End Get
        Set(ByVal value As DataTable)
            MyDataTableArchivosAdjuntos = value
        End Set
    End Property

    'Refleja los nombres de las columnas que nos facilitan en los datatable de entrada.
    Dim sCampoIdAviso As String
    Public Property CampoIdAviso() As String
        Get
            Return sCampoIdAviso
        End Get
        Set(ByVal value As String)
            sCampoIdAviso = value
        End Set
    End Property

    Dim sCampoBinario As String
    Public Property CampoBinario() As String
        Get
            Return sCampoBinario
        End Get
        Set(ByVal value As String)
            sCampoBinario = value
        End Set
    End Property

    Dim sCampoRuta As String
    Public Property CampoRuta() As String
        Get
            Return sCampoRuta
        End Get
        Set(ByVal value As String)
            sCampoRuta = value
        End Set
    End Property

    Dim sCampoNombreArchivo As String
    Public Property CampoNombre() As String
        Get
            Return sCampoNombreArchivo
        End Get
        Set(ByVal value As String)
            sCampoNombreArchivo = value
        End Set
    End Property

#End Region

#Region "Declaraciones Privadas"
    ''' <summary>
    ''' Working copy that holds only the current notice's rows. The grid is bound to this table, and
    ''' the add and delete handlers change only this table.
    ''' </summary>
    Dim myDataTableArchivosAdjuntosInterno As DataTable
#End Region

#Region "Constructor"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
#End Region

#Region "Eventos"
    Private Sub AvisosOrdenModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            CargaIconos(Me)

            Try
                ' A zero IdAviso means no notice was given. The error is logged and the form
                ' closes before any handler is attached.
                If iIdAviso = 0 Then
                    Throw New Exception("No se ha especificado el identificador del aviso.")
                End If
            Catch ex As Exception
                Log(ex, Me)
                Me.Close()
                Exit Sub
            End Try

            ' These handlers are attached only after the check above passes. A form closed for
            ' lack of an IdAviso therefore never runs Salir and leaves the shared table untouched.
            AddHandler Me.FormClosed, AddressOf Salir
            AddHandler uxbtnAceptar.Click, AddressOf Salir

            uxColumnEliminar.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("CheckNo16"), System.Drawing.Image)

            'campos para mapear
            If Not String.IsNullOrEmpty(sCampoIdAviso) Then
                ' For each of the four columns, a name supplied by the caller rebinds the grid
                ' column. Otherwise the name set in the designer is written back into the field.
                ' Either way, the property and the grid column's DataPropertyName end up matching.
                uxColumnIdAviso.DataPropertyName = sCampoIdAviso
            Else
                sCampoIdAviso = uxColumnIdAviso.DataPropertyName
            End If
            If Not String.IsNullOrEmpty(sCampoBinario) Then
                uxColumnBinario.DataPropertyName = sCampoBinario
            Else
                sCampoBinario = uxColumnBinario.DataPropertyName
            End If
            If Not String.IsNullOrEmpty(sCampoNombreArchivo) Then
                uxColumnNombreArchivo.DataPropertyName = sCampoNombreArchivo
            Else
                sCampoNombreArchivo = uxColumnNombreArchivo.DataPropertyName
            End If
            If Not String.IsNullOrEmpty(sCampoRuta) Then
                uxColumnRuta.DataPropertyName = sCampoRuta
            Else
                sCampoRuta = uxColumnRuta.DataPropertyName
            End If

            ' With no table supplied, one is built with the four mapped columns. A supplied table
            ' only gets the columns it lacks, so its existing columns and rows are kept.
            If (myDataTableArchivosAdjuntos Is Nothing) Then
                myDataTableArchivosAdjuntos = New DataTable
                myDataTableArchivosAdjuntos.Columns.Add(uxColumnIdAviso.DataPropertyName, GetType(Integer))
                myDataTableArchivosAdjuntos.Columns.Add(uxColumnRuta.DataPropertyName, GetType(String))
                myDataTableArchivosAdjuntos.Columns.Add(uxColumnNombreArchivo.DataPropertyName, GetType(String))
                myDataTableArchivosAdjuntos.Columns.Add(uxColumnBinario.DataPropertyName, GetType(String))
            Else
                If Not myDataTableArchivosAdjuntos.Columns.Contains(uxColumnIdAviso.DataPropertyName) Then
                    myDataTableArchivosAdjuntos.Columns.Add(uxColumnIdAviso.DataPropertyName, GetType(Integer))
                End If
                If Not myDataTableArchivosAdjuntos.Columns.Contains(uxColumnRuta.DataPropertyName) Then
                    myDataTableArchivosAdjuntos.Columns.Add(uxColumnRuta.DataPropertyName, GetType(String))
                End If
                If Not myDataTableArchivosAdjuntos.Columns.Contains(uxColumnNombreArchivo.DataPropertyName) Then
                    myDataTableArchivosAdjuntos.Columns.Add(uxColumnNombreArchivo.DataPropertyName, GetType(String))
                End If
                If Not myDataTableArchivosAdjuntos.Columns.Contains(uxColumnBinario.DataPropertyName) Then
                    myDataTableArchivosAdjuntos.Columns.Add(uxColumnBinario.DataPropertyName, GetType(String))
                End If
            End If

            ' For example, with IdAviso 42 and a column named IdAviso, the filter is "IdAviso =
            ' 42". ToTable copies the matching rows into a separate table. The filter is then
            ' cleared so the shared table's view is left unfiltered.
            myDataTableArchivosAdjuntos.DefaultView.RowFilter = uxColumnIdAviso.DataPropertyName & " = " & iIdAviso
            myDataTableArchivosAdjuntosInterno = myDataTableArchivosAdjuntos.DefaultView.ToTable
            myDataTableArchivosAdjuntos.DefaultView.RowFilter = String.Empty
            CargaGrid(myDataTableArchivosAdjuntosInterno, uxgrdArchivosAdjuntos)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' First drops every row of this notice from the shared table, then re-adds all current working
    ''' rows. Because of this, running it more than once (on Aceptar and again on FormClosed) gives
    ''' the same contents.
    ''' </summary>
    Private Sub Salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim newRow As DataRow

            ' Keeps only the rows of other notices. The current notice's old rows are discarded
            ' here and replaced by the working copy below.
            myDataTableArchivosAdjuntos.DefaultView.RowFilter = uxColumnIdAviso.DataPropertyName & " <> " & iIdAviso
            'borrar lo que es igual
            Dim myDataTableFiltrada As DataTable = myDataTableArchivosAdjuntos.DefaultView.ToTable
            myDataTableArchivosAdjuntos.DefaultView.RowFilter = String.Empty
            ' The field now points to the filtered copy. The table object the caller originally
            ' passed in is not changed by this step.
            myDataTableArchivosAdjuntos = myDataTableFiltrada

            ' Each working row is copied column by column, so the new rows belong to the shared
            ' table rather than to the working one.
            For Each Registro As DataRow In myDataTableArchivosAdjuntosInterno.Rows
                newRow = myDataTableArchivosAdjuntos.NewRow        'create the new row

                newRow(uxColumnIdAviso.DataPropertyName) = Registro(uxColumnIdAviso.DataPropertyName)
                newRow(uxColumnBinario.DataPropertyName) = Registro(uxColumnBinario.DataPropertyName)
                newRow(uxColumnNombreArchivo.DataPropertyName) = Registro(uxColumnNombreArchivo.DataPropertyName)
                newRow(uxColumnRuta.DataPropertyName) = Registro(uxColumnRuta.DataPropertyName)

                myDataTableArchivosAdjuntos.Rows.Add(newRow)         'add the new row to your datatable
            Next

            Me.Close()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            Dim ofdOFD As New OpenFileDialog
            Dim sRuta, sArchivoSinRuta, sExt As String
            Dim newRow As DataRow
            Dim newRowCurrent As DataRow

            ofdOFD.CheckPathExists = True
            ofdOFD.CheckFileExists = True
            ofdOFD.ValidateNames = True
            ofdOFD.Multiselect = True
            ' The dialog allows several files to be picked. Each path the user chooses adds one
            ' row to the working table for the current notice.
            If ofdOFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                newRowCurrent = CogeRegistroActual(uxgrdArchivosAdjuntos)

                For Each sRuta In ofdOFD.FileNames
                    newRow = myDataTableArchivosAdjuntosInterno.NewRow        'create the new row

                    '2008-07-18 - Añadido para que el nombre del archivo no contenga la extensión
                    sArchivoSinRuta = New FileInfo(sRuta).Name
                    sExt = (New FileInfo(sRuta)).Extension
                    newRow(uxColumnIdAviso.DataPropertyName) = iIdAviso
                    newRow(uxColumnRuta.DataPropertyName) = sRuta
                    ' The stored name drops both the folder and the extension. For
                    ' C:\docs\informe.pdf, Name is "informe.pdf" and Extension is ".pdf", so the
                    ' name becomes "informe". The full path goes in the Ruta column, and the
                    ' binary column is left empty.
                    newRow(uxColumnNombreArchivo.DataPropertyName) = sArchivoSinRuta.Substring(0, sArchivoSinRuta.Length - sExt.Length)
                    myDataTableArchivosAdjuntosInterno.Rows.Add(newRow)         'add the new row to your datatable
                Next
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdArchivosAdjuntos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdArchivosAdjuntos.CellClick

        Try

            ' RowIndex >= 0 ignores clicks on the header row. Only clicks in the Eliminar column
            ' delete anything.
            If e.ColumnIndex = uxColumnEliminar.Index AndAlso e.RowIndex >= 0 Then
                CogeRegistroActual(uxgrdArchivosAdjuntos).Delete()
                ' AcceptChanges removes the deleted row from the working table for good. Without
                ' it, the row would stay in the Deleted state, and Salir would fail when reading
                ' its fields while copying.
                myDataTableArchivosAdjuntosInterno.AcceptChanges()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region


End Class
