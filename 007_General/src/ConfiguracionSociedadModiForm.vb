' Lets the user pick the session's company, warehouse, work centre, cash register and destination
' warehouse, and assign a work centre to each company in a grid. PostInicializacion fills the
' combos and grid from the GLOBAL_ values. Changing the company reloads the dependent combos in
' cascade, and changing the work centre reloads the cash registers. GuardarOtrosDatos copies the
' choices back into the globals and writes them to ConfiguracionSociedad.xml. While no
' configuration exists yet, the form cannot be closed until a company or warehouse is chosen.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports General.ComunGeneral
Imports Recursos

Public Class ConfiguracionSociedadModiForm

    ''' <summary>
    ''' Reused on every save, so GuardarOtrosDatos has to take its tables out before adding them
    ''' again.
    ''' </summary>
    Private myDataSet As DataSet = New DataSet

#Region " Zona 1: Variables "


#End Region

#Region " Zona 2: Constructores y  Destructores "

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region

#Region "Zona 5: Metodos Generador"

    ''' <summary>
    ''' The form loads no record of its own; its state comes from the session globals in
    ''' PostInicializacion.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    ''' <summary>
    ''' A value of -1 in either global marks a session with no configuration yet. In that case, with
    ''' both combos empty, the exit button is disabled, which matches the close guard in
    ''' FormClosing.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try

            If GLOBAL_IdSociedad = -1 Or GLOBAL_IdAlmacen = -1 Then
                If CInt(Comun.Datos.IsNullOrNothing(uxcmbSociedad.Valor, 0)) = 0 AndAlso CInt(Comun.Datos.IsNullOrNothing(uxcmbAlmacen.Valor, 0)) = 0 Then
                    Me.uxbtnSalir.Enabled = False
                    Exit Sub
                End If
            Else
                PonerValor(GLOBAL_IdSociedad, uxcmbSociedad.ComboBox)
                ' A warehouse of 0 is what GuardarOtrosDatos stores for "none", so it is turned
                ' back into DBNull to leave the combo unselected.
                PonerValor(IIf(GLOBAL_IdAlmacen = 0, DBNull.Value, GLOBAL_IdAlmacen), uxcmbAlmacen.ComboBox)
                PonerValor(GLOBAL_IdCentroTrabajo, uxcmbCentroTrabajo.ComboBox)
                PonerValor(GLOBAL_IdCaja, uxcmbCaja.ComboBox)
                PonerValor(GLOBAL_IdAlmacenDestino, uxcmbAlmacenDestino.ComboBox)

                ' Values of 0 or less are stored for unassigned combos, so these combos are
                ' cleared rather than left on a value that matches nothing.
                If GLOBAL_IdCentroTrabajo <= 0 Then uxcmbCentroTrabajo.Valor = DBNull.Value
                If GLOBAL_IdCaja <= 0 Then uxcmbCaja.Valor = DBNull.Value
                If GLOBAL_IdAlmacenDestino <= 0 Then uxcmbAlmacenDestino.Valor = DBNull.Value

                If Global_DataTableCentrosTrabajoAsignados IsNot Nothing Then
                    ' The grid edits a copy, so the session table only changes when
                    ' GuardarOtrosDatos hands the edited table back as the new global.
                    myDataTableSociedades = Global_DataTableCentrosTrabajoAsignados.Copy()
                End If
                If myDataTableSociedades Is Nothing Then
                    ' On first use the company list gets two empty columns, which the grid's
                    ' floating combo fills with each company's assigned work centre.
                    myDataTableSociedades = Comun.Datos.Select("up_Sociedades_Select")
                    myDataTableSociedades.Columns.Add("IdCentroTrabajo", GetType(Integer))
                    myDataTableSociedades.Columns.Add("CentroTrabajo", GetType(String))
                End If
                CargaGrid(myDataTableSociedades, uxgrd)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only the company is required. Every other combo may stay empty and is saved as 0.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim retorno As Boolean = True
            If CInt(Comun.Datos.IsNullOrNothing(uxcmbSociedad.Valor, 0)) <= 0 Then
                uxErrorProvider.SetError(uxcmbSociedad, "Por favor, selecciona una sociedad.")
                retorno = False
            Else
                uxErrorProvider.SetError(uxcmbSociedad, String.Empty)
            End If
            Return retorno
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes nothing through the link manager; this configuration is kept only in the XML file
    ''' written by GuardarOtrosDatos.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)


    End Sub

    ''' <summary>
    ''' Each table written has a single integer column Valor and one row, except the company grid
    ''' table.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' The tables are taken out, not emptied, because the table names are added again on
            ' every save, and adding a name that already exists throws. Their rows stay: the grid
            ' table is also the session table.
            myDataSet.Tables.Clear()
            ' CInt assumes a company is selected, which ValidarDatos checks. If the conversion
            ' throws, the catch logs it and no file is written.
            GLOBAL_IdSociedad = CInt(uxcmbSociedad.Valor)
            ' An empty warehouse is stored as 0, not -1, so the next PostInicializacion takes the
            ' branch that fills the combos.
            GLOBAL_IdAlmacen = CInt(Comun.Datos.IsNullOrNothing(uxcmbAlmacen.Valor, 0))
            ' The global now points at the same table as the grid, not a copy. The next
            ' PostInicializacion copies it again.
            Global_DataTableCentrosTrabajoAsignados = myDataTableSociedades
            myDataSet.Tables.Add("IdSociedad")
            myDataSet.Tables.Add("IdAlmacen")
            If myDataTableSociedades IsNot Nothing Then
                myDataSet.Tables.Add(myDataTableSociedades)
            End If
            myDataSet.Tables("IdSociedad").Columns.Add("Valor", GetType(Integer))
            myDataSet.Tables("IdAlmacen").Columns.Add("Valor", GetType(Integer))
            Dim rowIdSciedad As DataRow = myDataSet.Tables("IdSociedad").NewRow()
            Dim rowIdAlmacen As DataRow = myDataSet.Tables("IdAlmacen").NewRow()
            rowIdSciedad("Valor") = GLOBAL_IdSociedad
            rowIdAlmacen("Valor") = GLOBAL_IdAlmacen
            myDataSet.Tables("IdSociedad").Rows.Add(rowIdSciedad)
            myDataSet.Tables("IdAlmacen").Rows.Add(rowIdAlmacen)
            ' When a combo is 0 or unassigned, its table is left out of the file and its global
            ' is set to 0.
            If CInt(Comun.Datos.IsNullOrNothing(uxcmbCentroTrabajo.Valor, 0)) > 0 Then
                GLOBAL_IdCentroTrabajo = CInt(uxcmbCentroTrabajo.Valor)
                myDataSet.Tables.Add("IdCentroTrabajo")
                myDataSet.Tables("IdCentroTrabajo").Columns.Add("Valor", GetType(Integer))
                Dim rowIdCentroTrabajo As DataRow = myDataSet.Tables("IdCentroTrabajo").NewRow()
                rowIdCentroTrabajo("Valor") = GLOBAL_IdCentroTrabajo
                myDataSet.Tables("IdCentroTrabajo").Rows.Add(rowIdCentroTrabajo)
            Else
                GLOBAL_IdCentroTrabajo = 0
            End If
            If CInt(Comun.Datos.IsNullOrNothing(uxcmbCaja.Valor, 0)) > 0 Then
                GLOBAL_IdCaja = CInt(uxcmbCaja.Valor)
                myDataSet.Tables.Add("IdCaja")
                myDataSet.Tables("IdCaja").Columns.Add("Valor", GetType(Integer))
                Dim rowIdCaja As DataRow = myDataSet.Tables("IdCaja").NewRow()
                rowIdCaja("Valor") = GLOBAL_IdCaja
                myDataSet.Tables("IdCaja").Rows.Add(rowIdCaja)
            Else
                GLOBAL_IdCaja = 0
            End If
            If CInt(Comun.Datos.IsNullOrNothing(uxcmbAlmacenDestino.Valor, 0)) > 0 Then
                GLOBAL_IdAlmacenDestino = CInt(uxcmbAlmacenDestino.Valor)
                myDataSet.Tables.Add("IdAlmacenDestino")
                myDataSet.Tables("IdAlmacenDestino").Columns.Add("Valor", GetType(Integer))
                Dim rowIdAlmacenDestino As DataRow = myDataSet.Tables("IdAlmacenDestino").NewRow()
                rowIdAlmacenDestino("Valor") = GLOBAL_IdAlmacenDestino
                myDataSet.Tables("IdAlmacenDestino").Rows.Add(rowIdAlmacenDestino)
            Else
                GLOBAL_IdAlmacenDestino = 0
            End If

            ' The file goes to GLOBAL_Ruta and is overwritten on every save. Any table left out
            ' above is absent from the new file.
            myDataSet.WriteXml(GLOBAL_Ruta & "\" & "ConfiguracionSociedad.xml")
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Zona 6: Eventos de Controles del Formulario"

#End Region

#Region "Zona 7: Metodos Privados"


#End Region

#Region "Zona 8: Funciones y procedimientos utilizados por Metodos Generador o Formulario"

#End Region

#Region "Zona 8_2: Funciones y procedimientos Privados"
    ''' <summary>
    ''' Cancels closing when no configuration exists and both combos are empty. For example, globals
    ''' of -1 with no company chosen show the message and keep the form open.
    ''' </summary>
    Private Sub ConfiguracionSociedadModiForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GLOBAL_IdSociedad = -1 Or GLOBAL_IdAlmacen = -1 Then
                If CInt(Comun.Datos.IsNullOrNothing(uxcmbSociedad.Valor, 0)) = 0 AndAlso CInt(Comun.Datos.IsNullOrNothing(uxcmbAlmacen.Valor, 0)) = 0 Then
                    MsgBox("Debe seleccionar una sociedad y un almacén por defecto")
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The combos below depend on the company, so each one is reloaded in order and the cash
    ''' registers are loaded only after the work centre is set.
    ''' </summary>
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try

            'Cargamos el almacen
            uxcmbAlmacen.ParametrosSelect.Parametros.Clear()
            uxcmbAlmacen.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
            uxcmbAlmacen.CargaDatosAhora()

            'Cargamos centro trabajo
            If myDataTableCentro Is Nothing Then
                Dim gp As New Comun.Datos.GestorParametros
                gp.Add("@IdTipoPropietario", ComunGeneral.Datos.TipoPropietario.Sociedad)
                gp.Add("@Tabla", "dbo.Sociedades")
                gp.Add("@CampoValor", "IdSociedad")
                gp.Add("@CampoMostrar", "NombreComercial")
                myDataTableCentro = Comun.Datos.Select("up_CentrosTrabajo_Select", gp)
            End If
            ' Company 5 gives the filter "IdPropietario = 5". With no company the filter uses 0,
            ' and only the "Sin asignar" row is left.
            myDataTableCentro.DefaultView.RowFilter = "IdPropietario = " & CInt(Comun.Datos.IsNullOrNothing(uxcmbSociedad.Valor, 0))
            ' The filtered rows are copied so the extra "Sin asignar" row is never added to the
            ' cached table.
            Dim dtCentros As DataTable = myDataTableCentro.DefaultView.ToTable.Copy
            Dim RowSinAsignar As DataRow = dtCentros.NewRow
            RowSinAsignar(uxcmbCentroTrabajo.MiembroValor) = DBNull.Value
            RowSinAsignar(uxcmbCentroTrabajo.MiembroMostrar) = "Sin asignar"
            dtCentros.Rows.InsertAt(RowSinAsignar, 0)
            CargaCombo(uxcmbCentroTrabajo.ComboBox, dtCentros)
            ' When nothing is selected, the combo falls back to "Sin asignar", so the cash query
            ' below gets 0 as its work centre.
            If uxcmbCentroTrabajo.ComboBox.SelectedIndex = -1 Then
                uxcmbCentroTrabajo.ComboBox.SelectedIndex = 0
            End If

            'Cargamos Caja
            uxcmbCaja.ParametrosSelect.Parametros.Clear()
            uxcmbCaja.ParametrosSelect.Parametros.Add("@IdCentroTrabajo", Comun.Datos.IsNullOrNothing(uxcmbCentroTrabajo.Valor, 0))
            uxcmbCaja.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
            uxcmbCaja.CargaDatosAhora()

            'Cargamos Almacén destino
            uxcmbAlmacenDestino.ParametrosSelect.Parametros.Clear()
            uxcmbAlmacenDestino.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
            uxcmbAlmacenDestino.CargaDatosAhora()
            ' The destination warehouse combo is shown only when it holds more than two items
            ' after loading.
            uxcmbAlmacenDestino.Visible = uxcmbAlmacenDestino.ComboBox.Items.Count > 2
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the cash register list limited to the chosen work centre and company. An empty work
    ''' centre is sent as 0.
    ''' </summary>
    Private Sub uxcmbCentroTrabajo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbCentroTrabajo.SelectedValueChanged
        Try
            'Cargamos Caja
            uxcmbCaja.ParametrosSelect.Parametros.Clear()
            uxcmbCaja.ParametrosSelect.Parametros.Add("@IdCentroTrabajo", Comun.Datos.IsNullOrNothing(uxcmbCentroTrabajo.Valor, 0))
            uxcmbCaja.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
            uxcmbCaja.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Lazily loaded cache of work centres, shared by the company combo and the grid editor.
    ''' </summary>
    Private myDataTableCentro As DataTable
    ''' <summary>
    ''' The grid's source table, with the IdCentroTrabajo and CentroTrabajo columns that the
    ''' floating combo writes to.
    ''' </summary>
    Private myDataTableSociedades As DataTable

    ''' <summary>
    ''' Places a floating combo over the work centre cell so the user can edit it. The combo lists
    ''' only centres owned by that row's company.
    ''' </summary>
    Private Sub uxgrd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellDoubleClick
        Try
            Dim filaActual As DataRow = ControlUX.CogeRegistroActual(Me.uxgrd)
            ' Header clicks give an index of -1 and are ignored.
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
            If Not filaActual Is Nothing Then
                Dim ptoActual As Point = uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location
                If e.ColumnIndex = uxColumnCentroTrabajo.Index Then
                    ' The cell rectangle is relative to the grid, so the grid's location is added
                    ' to place the combo over the cell within the grid's container.
                    uxcmbCentroTrabajoSociedad.Location = New Point(ptoActual.X + uxgrd.Location.X, ptoActual.Y + uxgrd.Location.Y)
                    uxcmbCentroTrabajoSociedad.Size = uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                    If myDataTableCentro Is Nothing Then
                        Dim gp As New Comun.Datos.GestorParametros
                        gp.Add("@IdTipoPropietario", ComunGeneral.Datos.TipoPropietario.Sociedad)
                        gp.Add("@Tabla", "dbo.Sociedades")
                        gp.Add("@CampoValor", "IdSociedad")
                        gp.Add("@CampoMostrar", "NombreComercial")
                        myDataTableCentro = Comun.Datos.Select("up_CentrosTrabajo_Select", gp)
                    End If
                    myDataTableCentro.DefaultView.RowFilter = "IdPropietario = " & CInt(Comun.Datos.IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells(uxColumnIdSociedad.Index).Value, 0))
                    Dim dtCentros As DataTable = myDataTableCentro.DefaultView.ToTable.Copy
                    Dim RowSinAsignar As DataRow = dtCentros.NewRow
                    ' Here the "Sin asignar" row uses the fixed column names IdCentroTrabajo and
                    ' Nombre, which are also the members passed to CargaCombo below.
                    RowSinAsignar("IdCentroTrabajo") = DBNull.Value
                    RowSinAsignar("Nombre") = "Sin asignar"
                    dtCentros.Rows.InsertAt(RowSinAsignar, 0)
                    CargaCombo(uxcmbCentroTrabajoSociedad.ComboBox, dtCentros, "Nombre", "IdCentroTrabajo")
                    ' The combo opens on the row's current assignment. A DBNull value matches the
                    ' "Sin asignar" row.
                    PonerValor(uxgrd.Rows(e.RowIndex).Cells(uxColumnIdCentroTrabajo.Index).Value, uxcmbCentroTrabajoSociedad)
                    uxcmbCentroTrabajoSociedad.Visible = True
                    uxcmbCentroTrabajoSociedad.ComboBox.Focus()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the floating combo's choice into the grid's current row when focus leaves, then hides
    ''' the combo. The row must still be the one that was double-clicked.
    ''' </summary>
    Private Sub uxcmbCentroTrabajoSociedad_LostFocusComboBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbCentroTrabajoSociedad.LostFocusComboBox
        Try
            Dim filaActual As DataRow = ControlUX.CogeRegistroActual(Me.uxgrd)
            ' Both 0 and an empty value clear the assignment. The text "Sin asignar" is stored so
            ' the grid shows the same label as the combo.
            If CInt(Comun.Datos.IsNullOrNothing(uxcmbCentroTrabajoSociedad.Valor, 0)) <> 0 Then
                filaActual("IdCentroTrabajo") = uxcmbCentroTrabajoSociedad.Valor
                filaActual("CentroTrabajo") = uxcmbCentroTrabajoSociedad.ComboBox.Text
            Else
                filaActual("IdCentroTrabajo") = DBNull.Value
                filaActual("CentroTrabajo") = "Sin asignar"
            End If
            uxcmbCentroTrabajoSociedad.Visible = False
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region


End Class
