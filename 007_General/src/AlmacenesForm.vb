' Drives a warehouse list screen on top of a shared base form. Toolbar actions are bound at
' initialisation, then the country filter is loaded and given a default. When a company id has
' already been set, the company filter is also fixed and a search runs. A selected row can be
' marked as the default warehouse. After every load, refresh or sort, an image column is repainted
' from each row's Predeterminado value.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class AlmacenesForm

#Region "Variables"

    Private iIdSociedad As Integer
    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

#End Region

#Region "Inicialización"

    Public Overrides Sub PreInicializacion()

    End Sub
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each handler is stored in its button's Tag instead of being attached to Click here.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonPredeterminado.Tag = New EventHandler(AddressOf Predeterminado)

    End Sub
    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()

        Try
            uxfltPais.CargaDatos()

            ' Poner por defecto España (IdPais=1)
            PonerValor(1, uxfltPais.ComboBox)

            ' IdSociedad has to be set before PostInicializacion runs. A positive value checks and
            ' disables the company filter, so the user cannot widen it, and searches at once. Zero
            ' leaves the filter free and runs no search.
            If iIdSociedad > 0 Then
                ' Ponemos filtro de sociedad
                uxfltSociedad.Checked = True
                PonerValor(iIdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
                Busqueda()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Sub Predeterminado(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Returns Nothing when no grid row is current, which the guard below reports to the user.
        Dim dr As DataRow = CogeRegistroActual(uxgrd)

        If dr Is Nothing Then
            MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Predeterminado")
            Exit Sub
        End If

        ' Sends the row's IdAlmacen to the stored procedure. The search that follows reloads the
        ' grid so the default image moves to the new row.
        Datos.Execute("up_Almacenes_Update_Predeterminado", "@IdAlmacen", dr(uxColumnIdAlmacen.DataPropertyName))
        Busqueda()
    End Sub

#End Region

#Region "Acciones"

    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        MyBase.ActualizaGrid(id)
        ' Repaints after the base refresh so the reloaded rows show the correct images.
        PintarGrid()
    End Sub
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim frm As New AlmacenesModiForm


        ' The edit form gets the company only while the filter is checked. It also receives this
        ' form's Tag.
        If uxfltSociedad.Checked Then
            frm.IdSociedad = CInt(uxfltSociedad.Valor)
        End If

        frm.Tag = Me.Tag

        Return frm
    End Function

#End Region

#Region "Filtrar"

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

        ' Se puede personalizar

    End Sub

#End Region

#Region "Cargar datos"

    Public Overrides Function CargarDatos(ByVal id As Object) As Object

        ' Se puede personalizar

        Return Nothing
    End Function
    Public Overrides Sub DespuesCargarDatos()
        PintarGrid()
    End Sub

#End Region

#Region "Eliminación"

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always returns True, so deletion is never blocked by checks in this form.
        Return True
    End Function
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region

#Region "Métodos privados"


    Private Sub PintarGrid()
        Try
            'Comprobar los datos del grid de Predeterminado para poner la imagen.
            For Each dr As DataGridViewRow In uxgrd.Rows
                ' A value of 1 shows the default image, and any other number shows the other
                ' image. A value CInt cannot convert throws, which is logged and leaves the later
                ' rows unpainted.
                If CInt(dr.Cells(uxColumnPredeterminado.Index).Value) = 1 Then
                    CType(dr.Cells(uxColumnPredeterminadoImagen.Index), DataGridViewImageCell).Value = uxlblPredeterminadoImagen.Image
                Else
                    CType(dr.Cells(uxColumnPredeterminadoImagen.Index), DataGridViewImageCell).Value = uxlblNoPredeterminadoImagen.Image
                End If
            Next

            FormatoRapidoGrid(uxgrd, DataGridViewAutoSizeColumnsMode.AllCells)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sorting the grid reorders its rows, so the images are reapplied from each row's
    ''' Predeterminado value.
    ''' </summary>
    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted
        PintarGrid()
    End Sub

#End Region

End Class
