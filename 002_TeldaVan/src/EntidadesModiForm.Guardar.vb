' Saves the entity being edited when the user presses the save button. It asks for confirmation,
' runs validation and an optional warning check, then copies the form's controls into a DataRow. A
' GestorEnlaces maps that row's columns to the insert or update procedure's parameters. The key
' read back from the row becomes Me.Id, which the later steps need: the assigned-provinces
' procedure and the six contact grids all save under that Id. The grids are saved last, and then
' the form closes.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports RecursosCF.ComunCF.Datos
Imports General.TiposDatos
Imports Recursos.Utilidades.Objetos
Imports System.Windows.Forms
Imports System.IO

Partial Public Class EntidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region " Propiedades del módulo "

#End Region

#Region " Eventos del formulario "

    ''' <summary>
    ''' The steps run in a fixed order: confirm, validate, map and save the main row, then save
    ''' provinces and contact grids. Each early exit restores the default cursor before it leaves.
    ''' </summary>
    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Dim myDataRow As DataRow
        Dim myGestorEnlaces As New Recursos.Comun.Datos.GestorEnlaces
        Dim p As GestorParametros
        ' A single stream per click, used only when a logo image is present.
        Dim ms As New System.IO.MemoryStream
        Try
            Cursor = Cursors.WaitCursor
            ' The confirmation comes before validation, so a No answer skips validation entirely.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            If Not Validacion() Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' The error provider's Tag acts as a flag, and only the value 1 triggers the warning.
            ' Answering No cancels, and any other answer carries on with the save. The Nothing
            ' test short-circuits the rest of the condition.
            If Not uxErrorProviderSugerencias.Tag Is Nothing AndAlso CInt(uxErrorProviderSugerencias.Tag) = 1 AndAlso MsgBox("Hay datos que podrían no ser correctos. ¿Desea guardar de todas formas?", MsgBoxStyle.YesNo, "Sugerencia") = MsgBoxResult.No Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            'Guardo los datos...
            myDataRow = CogeDataRowParaInsertUpdate(myDataTable)
            ' The row comes from CogeDataRowParaInsertUpdate on myDataTable. Every column written
            ' here must also be bound below, or the procedure will not receive its value.
            With myDataRow
                .Item("NombreComercial") = uxtxtNombreComercial.Text.Trim
                .Item("RazonSocial") = uxtxtRazonSocial.Text.Trim
                .Item("IdTipoDocumentoIdentificacion") = uxcmbTipoDocumentoIdentificacion.SelectedValue
                ' The identification document is upper-cased as well as trimmed, while the other
                ' text fields are only trimmed.
                .Item("DocumentoIdentificacion") = uxtxtDocumentoIdentificacion.Text.Trim.ToUpper
                .Item("Direccion") = uxtxtDireccion.Text.Trim
                .Item("Poblacion") = uxtxtPoblacion.Text.Trim
                .Item("CodigoPostal") = uxtxtCodigoPostal.Text.Trim
                .Item("IdProvincia") = uxcmbProvincia.SelectedValue
                .Item("IdPais") = uxcmbPais.SelectedValue
                .Item("DocumentoIdentificacionRepresentante") = uxtxtDocumentoIdentificacionRepresentante.Text.Trim
                .Item("Representante") = uxtxtRepresentante.Text.Trim
                .Item("CargoRepresentante") = uxtxtCargoRepresentante.Text.Trim
                .Item("Observaciones") = uxtxtObservaciones.Text.Trim
                .Item("IdTipoEntidad") = uxcmbTipoEntidad.SelectedValue
                ' The consultant and prescriptor pickers expose their value through an inner
                ' ComboBox rather than directly.
                .Item("IdConsultor") = uxcmbConsultor.ComboBox.SelectedValue
                .Item("IdPrescriptor") = uxcmbPrescriptor.ComboBox.SelectedValue
                .Item("ConsultorCliente") = uxchkConsultorCliente.Checked
                .Item("IdCentroFormacionPagadorComisionAsesoria") = IsNothing(uxcmbPagadorAsesoria.ComboBox.SelectedValue, DBNull.Value)

                ' With no image, the column is set to DBNull.
                If Not uxPictureBoxLogotipo.Image Is Nothing Then
                    ' The image is always re-encoded as JPEG, whatever format it was loaded in.
                    uxPictureBoxLogotipo.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    .Item("Logotipo") = ms.ToArray
                Else
                    .Item("Logotipo") = DBNull.Value
                End If

                ' This test must match the one before the bindings, so that these three columns
                ' are written and bound together or not at all.
                If CInt(IsNull(uxcmbTipoEntidad.SelectedValue, 0)) = 41 Then
                    ' The column gets 1 or 0 from the checkbox only while the box is visible, and
                    ' DBNull when it is hidden. IIf evaluates both branches, but every branch here
                    ' is a plain value.
                    .Item("MarcoColaboracion") = IIf(uxchkMarcoColaboracion.Visible, IIf(uxchkMarcoColaboracion.Checked, 1, 0), DBNull.Value)
                    .Item("ComunicarAcuerdoMarcoRecibido") = IIf(uxchkComunicarAcuerdoMarcoRecibido.Visible, IIf(uxchkComunicarAcuerdoMarcoRecibido.Checked, 1, 0), DBNull.Value)
                    .Item("EnvioAcuerdoMarcoFirmado") = IIf(uxchkEnvioAcuerdoMarcoFirmado.Visible, IIf(uxchkEnvioAcuerdoMarcoFirmado.Checked, 1, 0), DBNull.Value)
                End If
                ' When nothing is selected, the column is left as it was in the row, but it is
                ' still bound below.
                If Not uxcmbIdEntidadEmpresaColaboradoraPrograma.SelectedValue Is Nothing Then
                    .Item("IdEntidadEmpresaColaboradoraPrograma") = uxcmbIdEntidadEmpresaColaboradoraPrograma.SelectedValue
                End If
                If Not uxcmbIdEntidadEmpresaColaboradora.SelectedValue Is Nothing Then
                    .Item("IdEntidadEmpresaColaboradora") = uxcmbIdEntidadEmpresaColaboradora.SelectedValue
                End If
                .Item("CodigoProvinciaIdentificadorCentroFormacion") = uxtxtCodigoProvinciaIdentificadorCentroFormacion.Text.Trim
                .Item("NumeroIdentificadorCentroFormacion") = uxtxtNumeroIdentificadorCentroFormacion.Text.Trim

                ' An empty selection stores DBNull. A selection is kept only when the form's
                ' TipoDefinicion is Proveedores_Basic_Pyme, and otherwise it is discarded as
                ' DBNull.
                If uxcmbProveedorBasicPyme.SelectedValue Is Nothing Then
                    .Item("IdProveedorBasicPyme") = DBNull.Value
                Else
                    .Item("IdProveedorBasicPyme") = IIf(Me.TipoDefinicion = TipoDefinicion.Proveedores_Basic_Pyme, uxcmbProveedorBasicPyme.SelectedValue, DBNull.Value)
                End If
                ' The client picker follows the same rule, applied to Clientes_Basic_Pyme.
                If uxcmbClienteBasicPyme.SelectedValue Is Nothing Then
                    .Item("IdClienteBasicPyme") = DBNull.Value
                Else
                    .Item("IdClienteBasicPyme") = IIf(Me.TipoDefinicion = TipoDefinicion.Clientes_Basic_Pyme, uxcmbClienteBasicPyme.SelectedValue, DBNull.Value)
                End If
                ' An unchecked date picker stores DBNull rather than its displayed date.
                .Item("FechaEnvioUsuario") = IIf(uxpckFechaEnvioUsuario.Checked = True, uxpckFechaEnvioUsuario.Value, DBNull.Value)
                ' The same GLOBAL_IdIdentidad value is also passed to the provinces procedure and
                ' to every contact grid.
                .Item("IdIdentidad") = GLOBAL_IdIdentidad
                .Item("CccEntidad") = uxtxtCccEntidad.Text.Trim
                .Item("CccOficina") = uxtxtCccOficina.Text.Trim
                .Item("CccDigitosControl") = uxtxtCccDigitosControl.Text.Trim
                .Item("CccNumeroCuenta") = uxtxtCccNumeroCuenta.Text.Trim
                .Item("Exportable") = uxcmbExportable.Valor
                .Item("Iban") = uxPanelIban.Valor
                ' If short-circuits, so Valor is only read when ValorNullableOfInteger is above
                ' zero. For example, a value of 0 or an empty value stores DBNull.
                .Item("IdCliente") = If(uxfndCliente.ValorNullableOfInteger > 0, uxfndCliente.Valor, System.DBNull.Value)
            End With

            ' The mapping pairs each row column with a procedure parameter. myDataTable decides
            ' whether ProcInsert or ProcUpdate applies to this row.
            With myGestorEnlaces
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                ' The key column is bound first, with a third argument of True, which no other
                ' binding uses.
                .Add(NombreIdRegistro, NombreId, True)
                .Add("NombreComercial", "@NombreComercial")
                .Add("RazonSocial", "@RazonSocial")
                .Add("IdTipoDocumentoIdentificacion", "@IdTipoDocumentoIdentificacion")
                .Add("DocumentoIdentificacion", "@DocumentoIdentificacion")
                .Add("Direccion", "@Direccion")
                .Add("Poblacion", "@Poblacion")
                .Add("CodigoPostal", "@CodigoPostal")
                .Add("IdProvincia", "@IdProvincia")
                .Add("IdPais", "@IdPais")
                .Add("DocumentoIdentificacionRepresentante", "@DocumentoIdentificacionRepresentante")
                .Add("Representante", "@Representante")
                .Add("CargoRepresentante", "@CargoRepresentante")
                .Add("Observaciones", "@Observaciones")
                .Add("IdTipoEntidad", "@IdTipoEntidad")
                ' The logo is the only binding given an explicit SqlDbType, matching the byte
                ' array written above.
                .Add("Logotipo", "@Logotipo", SqlDbType.Image)

                If CInt(IsNull(uxcmbTipoEntidad.SelectedValue, 0)) = 41 Then
                    .Add("MarcoColaboracion", "@MarcoColaboracion")
                    .Add("ComunicarAcuerdoMarcoRecibido", "@ComunicarAcuerdoMarcoRecibido")
                    .Add("EnvioAcuerdoMarcoFirmado", "@EnvioAcuerdoMarcoFirmado")
                End If
                ' These two are bound whether or not a value was assigned to them above.
                .Add("IdEntidadEmpresaColaboradora", "@IdEntidadEmpresaColaboradora")
                .Add("IdEntidadEmpresaColaboradoraPrograma", "@IdEntidadEmpresaColaboradoraPrograma")
                .Add("CodigoProvinciaIdentificadorCentroFormacion", "@CodigoProvinciaIdentificadorCentroFormacion")
                .Add("NumeroIdentificadorCentroFormacion", "@NumeroIdentificadorCentroFormacion")
                .Add("IdProveedorBasicPyme", "@IdProveedorBasicPyme")
                .Add("IdClienteBasicPyme", "@IdClienteBasicPyme")

                .Add("FechaEnvioUsuario", "@FechaEnvioUsuario")

                .Add("CccEntidad", "@CccEntidad")
                .Add("CccOficina", "@CccOficina")
                .Add("CccDigitosControl", "@CccDigitosControl")
                .Add("CccNumeroCuenta", "@CccNumeroCuenta")

                .Add("Exportable", "@Exportable")
                .Add("IdIdentidad", "@IdIdentidad")
                .Add("Iban", "@Iban")

                .Add("IdCliente", "@IdCliente")

                .Add("IdConsultor", "@IdConsultor")
                .Add("IdPrescriptor", "@IdPrescriptor")
                .Add("ConsultorCliente", "@ConsultorCliente")
                .Add("IdCentroFormacionPagadorComisionAsesoria", "@IdCentroFormacionPagadorComisionAsesoria")

                .DataSource = myDataTable
                ' Actualiza runs with the bindings and DataSource already set, so both assignments
                ' must come before it.
                .Actualiza()
            End With
            ' The key is read from the row only after Actualiza, so Me.Id holds whatever the row
            ' contains once saved. Every later step depends on this value.
            Me.Id = myDataRow.Item(NombreIdRegistro)

            'Guardo las provincias asignadas...
            p = New GestorParametros
            With p
                .Add("@IdEntidad", Me.Id)
                ' The assigned provinces are passed as one string built by CogeCadenaValores over
                ' the IdProvincia column, with a comma as separator.
                .Add("@sIdsProvincias", CogeCadenaValores(myDataTableProvinciasAsignadas, "IdProvincia", ","c))
                .Add("@IdIdentidad", GLOBAL_IdIdentidad)
            End With
            ' A single procedure call handles the entity's province list, using the string built
            ' above.
            Execute("up_cf_Entidades_Provincias_Insert_Delete", p)

            ' Each grid's default owner Id, owner type and identity must be set before its
            ' GuardaDatos call, so that the saved rows are tied to this entity.
            uxgrdTelefonoFijo.ParametrosGuardar.Parametros("@IdPropietario").ValorPorDefecto = Me.Id
            uxgrdTelefonoMovil.ParametrosGuardar.Parametros("@IdPropietario").ValorPorDefecto = Me.Id
            uxgrdFax.ParametrosGuardar.Parametros("@IdPropietario").ValorPorDefecto = Me.Id
            uxgrdEmail.ParametrosGuardar.Parametros("@IdPropietario").ValorPorDefecto = Me.Id
            uxgrdPaginaWeb.ParametrosGuardar.Parametros("@IdPropietario").ValorPorDefecto = Me.Id
            uxgrdPersonaContacto.ParametrosGuardar.Parametros("@IdPropietario").ValorPorDefecto = Me.Id
            ' The owner type is always TipoDefinicion.Entidades, regardless of the form's own
            ' TipoDefinicion.
            uxgrdTelefonoFijo.ParametrosGuardar.Parametros("@IdTipoPropietario").ValorPorDefecto = TipoDefinicion.Entidades
            uxgrdTelefonoMovil.ParametrosGuardar.Parametros("@IdTipoPropietario").ValorPorDefecto = TipoDefinicion.Entidades
            uxgrdFax.ParametrosGuardar.Parametros("@IdTipoPropietario").ValorPorDefecto = TipoDefinicion.Entidades
            uxgrdEmail.ParametrosGuardar.Parametros("@IdTipoPropietario").ValorPorDefecto = TipoDefinicion.Entidades
            uxgrdPaginaWeb.ParametrosGuardar.Parametros("@IdTipoPropietario").ValorPorDefecto = TipoDefinicion.Entidades
            uxgrdPersonaContacto.ParametrosGuardar.Parametros("@IdTipoPropietario").ValorPorDefecto = TipoDefinicion.Entidades
            uxgrdTelefonoFijo.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxgrdTelefonoMovil.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxgrdFax.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxgrdEmail.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxgrdPaginaWeb.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxgrdPersonaContacto.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad

            'Guardo los grids de contactos...
            uxgrdTelefonoFijo.GuardaDatos()
            uxgrdTelefonoMovil.GuardaDatos()
            uxgrdFax.GuardaDatos()
            uxgrdEmail.GuardaDatos()
            uxgrdPaginaWeb.GuardaDatos()
            uxgrdPersonaContacto.GuardaDatos()
            ' OnFinGuardado is raised only after every save step has succeeded, and before the
            ' form closes.
            OnFinGuardado()
            Me.Close()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            ' Any exception from any step lands here and is logged, and the form stays open. This
            ' method does not undo steps already completed, such as the main row or the provinces.
            Log(ex, Me, True, "[uxButtonGuardar_Click]")
        End Try
    End Sub

#End Region

End Class
