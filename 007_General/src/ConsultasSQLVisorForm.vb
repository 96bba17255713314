''' <summary>
''' Fills a filter combo from the stored procedure up_ConsultasSql_Select_Corto and shows the result
''' table of the chosen query in a grid whose columns come from the data. PreInicializacion loads
''' the combo and blocks searching when nothing is selected. EstablecerManejadoresAcciones stores
''' each toolbar action's handler in its button's Tag. DespuesCargarDatosAccesoDirecto binds the
''' DataTable held by myThreadConsulta to uxgrd. The record-editing overrides do nothing or return
''' fixed values.
''' </summary>
Public Class ConsultasSQLVisorForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Public Overrides Sub PreInicializacion()
        Try

            myThreadConsulta.DataGridView = Nothing

            ' Columns are generated from whatever the result table holds, since different queries
            ' can return different column sets.
            uxgrd.AutoGenerateColumns = True

            ' With a debugger attached the combo is loaded without the @IdTipoUsuario argument;
            ' otherwise GLOBAL_IdTipoUsuario is passed for that parameter.
            If Debugger.IsAttached = True Then
                Recursos.Comun.ControlUX.CargaCombo(uxfltConsultaSQL.ComboBox, "up_ConsultasSql_Select_Corto", uxfltConsultaSQL.MiembroMostrar, uxfltConsultaSQL.MiembroValor, True, False)
            Else
                Recursos.Comun.ControlUX.CargaCombo(uxfltConsultaSQL.ComboBox, "up_ConsultasSql_Select_Corto", uxfltConsultaSQL.MiembroMostrar, uxfltConsultaSQL.MiembroValor, True, False, "@IdTipoUsuario", Recursos.Declaraciones.GLOBAL_IdTipoUsuario)
            End If

            ' An index of -1 after loading means no entry is selected, as with an empty list; both
            ' the search button and the toolbar Buscar button are then taken out of use.
            If uxfltConsultaSQL.ComboBox.SelectedIndex = -1 Then
                uxbtnBuscar.Enabled = False
                Recursos.Comun.ControlUX.EliminaBotonBarra(Me.uxToolStripDatos, Me.uxToolStripButtonBuscar)
                MsgBox("No existen consultas para visualizar.", MsgBoxStyle.Information, "Información")
            End If

        Catch ex As Exception
            ' Errors are logged and not rethrown, so the form still opens.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim form As New Recursos.Comun.ControlUX.GalvaraFormModi20
        Return form
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
        ' No se hace nada
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
        ' No se hace nada
    End Sub

    Public Overrides Sub DespuesCargarDatosAccesoDirecto()
        ' myDataTable keeps the loaded table as the grid's data source.
        myDataTable = myThreadConsulta.DataTable
        uxgrd.DataSource = myDataTable
        Recursos.Comun.ControlUX.FormatoRapidoGrid(myDataGridView, DataGridViewAutoSizeColumnsMode.AllCells, DataGridViewColumnSortMode.Automatic)
    End Sub

End Class
