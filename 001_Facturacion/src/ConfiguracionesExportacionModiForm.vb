' Lets the user edit the export settings kept for each training centre, chosen in a combo box.
' Picking a centre runs a stored procedure for that centre and fills every text box from the
' returned row, or clears them all when no row comes back. Validation only requires a positive
' centre id. Saving adds the global identity id to the link manager's extra parameters. Two
' password boxes are masked once initialisation is done.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class ConfiguracionesExportacionModiForm
    Inherits GalvaraFormModi20

    Public Overrides Sub PostInicializacion()
        'Pone a la contraseña para que no aparezca en el textbox.
        Me.uxtxtContraseña.TextBox.UseSystemPasswordChar = True
        ' The second password field is masked the same way.
        Me.uxtxtContraseñaExportacionSynergy.TextBox.UseSystemPasswordChar = True
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' The value is a nullable Integer, so comparing Nothing with 0 gives Nothing, and
            ' GetValueOrDefault turns that into False. So an empty selection fails just like 0 or
            ' a negative id, while an id of 5 passes.
            If Not (uxcmbEntidadCentroFormacion.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxcmbEntidadCentroFormacion, "Atención. Debe de seleccionar un centro de formación.")
                ValidarDatos = False
            Else
                ' Setting an empty message removes any earlier error mark once a valid centre is
                ' chosen.
                uxErrorProvider.SetError(uxcmbEntidadCentroFormacion, String.Empty)
            End If

        Catch ex As Exception
            ' Any exception during validation makes it report False after logging, instead of
            ' letting the exception rise to the caller.
            ValidarDatos = False

            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        ' No field values are set here. Only the global identity id is added to the extra
        ' parameters carried by the link manager passed in.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Private Sub uxcmbEntidadCentroFormacion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEntidadCentroFormacion.SelectedValueChanged
        Dim row As DataRow

        Try
            ' Runs again on every change of selection. Each text box's NombreCampo names the
            ' column it reads from the returned row, so column names and control settings must
            ' match.
            row = Datos.SelectRegistro("up_cf_ConfiguracionesExportacion_Select", "@IdEntidadCentroFormacion", uxcmbEntidadCentroFormacion.Valor)

            ' A missing row means the centre has no saved configuration yet.
            If row IsNot Nothing Then
                PonerValor(row(uxtxtDirectorioArchivos.NombreCampo), uxtxtDirectorioArchivos)
                PonerValor(row(uxtxtCodigoArticuloAsesorias.NombreCampo), uxtxtCodigoArticuloAsesorias)
                PonerValor(row(uxtxtCodigoArticuloClientes.NombreCampo), uxtxtCodigoArticuloClientes)
                PonerValor(row(uxtxtCodigoArticuloEmpresaSoftware1.NombreCampo), uxtxtCodigoArticuloEmpresaSoftware1)
                PonerValor(row(uxtxtCodigoArticuloEmpresaSoftware2.NombreCampo), uxtxtCodigoArticuloEmpresaSoftware2)
                PonerValor(row(uxtxtCodigoCentroCoste.NombreCampo), uxtxtCodigoCentroCoste)
                PonerValor(row(uxtxtCodigoCondicionesPagoAsesorias.NombreCampo), uxtxtCodigoCondicionesPagoAsesorias)
                PonerValor(row(uxtxtCodigoCondicionesPagoEmpresas.NombreCampo), uxtxtCodigoCondicionesPagoEmpresas)
                PonerValor(row(uxtxtCodigoCondicionesPagoEmpresaSoftware.NombreCampo), uxtxtCodigoCondicionesPagoEmpresaSoftware)
                PonerValor(row(uxtxtCodigoConsultor.NombreCampo), uxtxtCodigoConsultor)
                PonerValor(row(uxtxtCodigoIVAAsesorias.NombreCampo), uxtxtCodigoIVAAsesorias)
                PonerValor(row(uxtxtCodigoIVAEmpresas.NombreCampo), uxtxtCodigoIVAEmpresas)
                PonerValor(row(uxtxtCodigoIVAEmpresaSoftware.NombreCampo), uxtxtCodigoIVAEmpresaSoftware)
                PonerValor(row(uxtxtDirectorioEjecutableImportacion.NombreCampo), uxtxtDirectorioEjecutableImportacion)
                PonerValor(row(uxtxtUrlExportacionSynergy.NombreCampo), uxtxtUrlExportacionSynergy)
                PonerValor(row(uxtxtDominioExportacionSynergy.NombreCampo), uxtxtDominioExportacionSynergy)
                PonerValor(row(uxtxtContraseña.NombreCampo), uxtxtContraseña)
                PonerValor(row(uxtxtContraseñaExportacionSynergy.NombreCampo), uxtxtContraseñaExportacionSynergy)
                PonerValor(row(uxtxtUsuarioExportacionSynergy.NombreCampo), uxtxtUsuarioExportacionSynergy)
                PonerValor(row(uxtxtBaseDatosEjecutableImportacion.NombreCampo), uxtxtBaseDatosEjecutableImportacion)
            Else

                ' Each field is cleared so that values from the previously selected centre do not
                ' stay on screen.
                uxtxtDirectorioArchivos.BorrarValor()
                uxtxtCodigoArticuloAsesorias.BorrarValor()
                uxtxtCodigoArticuloClientes.BorrarValor()
                uxtxtCodigoArticuloEmpresaSoftware1.BorrarValor()
                uxtxtCodigoArticuloEmpresaSoftware2.BorrarValor()
                uxtxtCodigoCentroCoste.BorrarValor()
                uxtxtCodigoCondicionesPagoAsesorias.BorrarValor()
                uxtxtCodigoCondicionesPagoEmpresas.BorrarValor()
                uxtxtCodigoCondicionesPagoEmpresaSoftware.BorrarValor()
                uxtxtCodigoConsultor.BorrarValor()
                uxtxtCodigoIVAAsesorias.BorrarValor()
                uxtxtCodigoIVAEmpresas.BorrarValor()
                uxtxtCodigoIVAEmpresaSoftware.BorrarValor()
                uxtxtDirectorioEjecutableImportacion.BorrarValor()
                uxtxtUrlExportacionSynergy.BorrarValor()
                uxtxtDominioExportacionSynergy.BorrarValor()
                uxtxtContraseña.BorrarValor()
                uxtxtContraseñaExportacionSynergy.BorrarValor()
                uxtxtUsuarioExportacionSynergy.BorrarValor()
                uxtxtBaseDatosEjecutableImportacion.BorrarValor()
            End If

        Catch ex As Exception
            ' If an exception happens partway through filling, the fields already set keep their
            ' new values and the rest keep their old ones. The error is logged with the handler's
            ' name.
            Log(ex, Me, True, "[uxcmbEntidadCentroFormacion_SelectedValueChanged]")
        End Try
    End Sub
End Class
