' Shows a dialog for choosing a file type for the owner type in IdTipoPropietario. The caller sets
' IdTipoPropietario, and optionally IdTipoArchivo, before the form loads. Load fills the combo
' from a query, with a "Sin asignar" row at the top, and preselects IdTipoArchivo. Nuevo opens a
' child form to create a type; when that form saves, the new row is appended to the same table and
' selected. Asignar stores the chosen Id and sets Asignado, so after the dialog closes callers can
' tell an assignment from a plain exit.
#Region " Imports "
Imports Recursos.Comun
Imports Avisos
Imports Recursos.Comun.ControlErrores
Imports Recursos
#End Region

Public Class ArchivosAsignarTipoModiForm
    Inherits GalvaraForm

#Region " Declaraciones "
    ''' <summary>
    ''' Holds the combo's rows and is shared by the load and FinGuardado paths; it stays Nothing
    ''' when the query is skipped.
    ''' </summary>
    Public myDataTableTipos As System.Data.DataTable
    Private WithEvents myArchivosTiposModiForm As ArchivosTiposModiForm
    Private _IdTipoPropietario As Integer
    Private _IdTipoArchivo As Integer
    Private _Asignado As Boolean
#End Region

#Region " Propiedades "
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    Public Property IdTipoArchivo() As Integer
        Get
            Return _IdTipoArchivo
        End Get
        Set(ByVal value As Integer)
            _IdTipoArchivo = value
        End Set
    End Property

    Public Property Asignado() As Boolean
        Get
            Return _Asignado
        End Get
        Set(ByVal value As Boolean)
            _Asignado = value
        End Set
    End Property
#End Region

#Region " Load "
    Private Sub ArchivosTipoModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaIconos(Me)
        CargaComboArchivosTipo()
    End Sub

#End Region

#Region " Fin Guardado "
    Private Sub myArchivosTiposModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myArchivosTiposModiForm.FinGuardado
        Try
            ' An Id of 0 means the child form saved nothing, so no row is added.
            If myArchivosTiposModiForm.Id <> 0 Then
                ' Adding to the table already bound to the combo makes the new type appear without
                ' reloading.
                Dim myDataRow As DataRow = myDataTableTipos.NewRow
                myDataRow("IdArchivoTipo") = myArchivosTiposModiForm.Id
                myDataRow("Nombre") = myArchivosTiposModiForm.NombreTipoArchivo
                myDataTableTipos.Rows.Add(myDataRow)
                uxcmbTipoArchivo.Valor = myArchivosTiposModiForm.Id
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub
#End Region

#Region " Asignar "
    Private Sub uxbtnAsignar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAsignar.Click
        Try
            ' The "Sin asignar" row carries DBNull, and 0 is the fallback meaning no type.
            IdTipoArchivo = IsNullOrNothing(uxcmbTipoArchivo.Valor, 0)
            ' Only this path sets Asignado; Salir closes with it still False.
            Asignado = True
            Me.Close()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " Salir "
    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Try
            Me.Close()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " Nuevo "
    Private Sub uxbtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnNuevo.Click
        Try
            ' Assigning to the WithEvents field lets FinGuardado reach this form while the child
            ' dialog is modal.
            myArchivosTiposModiForm = New ArchivosTiposModiForm
            myArchivosTiposModiForm.IdTipoPropietario = IdTipoPropietario
            myArchivosTiposModiForm.Size = New System.Drawing.Size(560, 240)
            myArchivosTiposModiForm.MaximizeBox = False
            myArchivosTiposModiForm.ShowDialog()
            myArchivosTiposModiForm.Dispose()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " CargaComboArchivosTipo "
    Private Sub CargaComboArchivosTipo()
        Dim myDataRow As DataRow
        Try
            ' The query runs only when both owner type and identity are nonzero.
            If IdTipoPropietario <> 0 AndAlso GLOBAL_IdIdentidad <> 0 Then
                myDataTableTipos = Comun.Datos.Select("up_ArchivosTipos_Select", _
                                                          "@IdIdentidadConAcceso", GLOBAL_IdIdentidad, _
                                                          "@IdTipoPropietario", IdTipoPropietario)
            End If
            If myDataTableTipos IsNot Nothing Then
                myDataRow = myDataTableTipos.NewRow
                myDataRow("IdArchivoTipo") = DBNull.Value
                myDataRow("Nombre") = "Sin asignar"
                ' Inserting at index 0 keeps the placeholder first, ahead of the queried types.
                myDataTableTipos.Rows.InsertAt(myDataRow, 0)
                CargaCombo(uxcmbTipoArchivo.ComboBox, myDataTableTipos, "Nombre", "IdArchivoTipo")
            End If
            ' With IdTipoArchivo at 0 the combo keeps its default selection.
            If IdTipoArchivo <> 0 Then
                uxcmbTipoArchivo.Valor = IdTipoArchivo
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

End Class
