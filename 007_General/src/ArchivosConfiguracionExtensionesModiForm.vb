' Edit form for one file-extension setting: the extension, a maximum size in kilobytes and a
' compressible flag. Validation keeps blocking errors on uxErrorProvider apart from advisory hints
' on uxErrorProviderSugerencias, whose Tag records whether any hint is pending. Saving runs the
' insert or update procedure, depending on the opening mode, and reads the key back into Id.
' GuardarOtrosDatos then copies the same values into the in-memory
' GLOBAL_ArchivosConfiguracionExtensiones table under that Id.
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class ArchivosConfiguracionExtensionesModiForm

    Public Overrides Sub PreInicializacion()

        ' The bulb icon sets hints apart from the standard error icon.
        uxErrorProviderSugerencias.Icon = ConvierteBitmapAIcono(CType(GLOBAL_ResourceManager.GetObject("Bombilla16"), Bitmap))

    End Sub

    Public Overrides Function CargarDatos() As System.Data.DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

        ' Comprimible is held as an integer, so only 1 checks the box; a null table, no rows or
        ' any other value leaves it unchecked.
        If Not IsNullOrNothing(myDataTable) AndAlso myDataTable.Rows.Count > 0 AndAlso CInt(myDataTable.Rows(0)("Comprimible")) = 1 Then

            uxchkComprimir.Checked = True

        Else

            uxchkComprimir.Checked = False

        End If

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            uxErrorProviderSugerencias.Clear()
            ' Tag acts as a flag: 0 means no hint is pending and 1 means at least one is.
            uxErrorProviderSugerencias.Tag = 0

            ValidarDatos = True

            'Extension archvos
            If IsNullOrNothingOrEmpty(uxtxtExtension.Valor) Then

                uxErrorProvider.SetError(uxtxtExtension, "Introduzca una extensión de archivo.")
                ValidarDatos = False

            Else

                uxErrorProvider.SetError(uxtxtExtension, String.Empty)

                ' A short extension such as "db" (2 characters) only raises a hint and does not
                ' fail validation.
                If uxtxtExtension.Valor.Length < 3 Then

                    uxErrorProviderSugerencias.SetError(uxtxtExtension, "La extensión del archivo debería tener al menos tres caracteres.")
                    uxErrorProviderSugerencias.Tag = 1

                Else

                    uxErrorProviderSugerencias.SetError(uxtxtExtension, String.Empty)

                End If

            End If

            'Tamaño de archivo
            If uxnudTamañoMaximo.Valor = 0 Then

                ' The error is pinned to the kilobytes label rather than the numeric control.
                uxErrorProvider.SetError(uxlblKilobytes, "El tamaño de archivo tiene que ser mayor que 0.")
                ValidarDatos = False

            Else

                uxErrorProvider.SetError(uxlblKilobytes, String.Empty)

            End If

            'Sugerencias
            If (ErrorProviderSugerencias Is Nothing) AndAlso CInt(IsNullOrNothing(uxErrorProviderSugerencias.Tag, 0)) = 1 Then

                ' Answering Yes keeps the current result, so hard errors still fail validation;
                ' answering No fails it even when only hints exist.
                If MsgBox("Existen datos que parecen no estar correctos. ¿Desea guardar de todos modos?", MsgBoxStyle.YesNo, "Validación") = MsgBoxResult.No Then

                    ValidarDatos = False

                End If

            End If


        Catch ex As Exception
            ' Any exception fails validation and is logged with this form.
            ValidarDatos = False
            Log(ex, Me)
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)

        Dim params As Datos.GestorParametros = New Datos.GestorParametros

        '---------------------------------------------------------------------
        ' Insert registro tabla padre
        '---------------------------------------------------------------------
        params.Add(uxtxtExtension.NombreParametro, uxtxtExtension.Valor)
        params.Add(uxnudTamañoMaximo.NombreParametro, uxnudTamañoMaximo.Valor)

        If uxchkComprimir.Checked Then

            params.Add("@Comprimible", 1)

        Else

            params.Add("@Comprimible", 0)

        End If

        If Me.TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.Anadiendo Then

            params.Add(NombreId, Id, ParameterDirection.InputOutput)

            Datos.Execute(ProcInsert, params)

        ElseIf Me.TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.Modificando Then

            params.Add(NombreId, Id)

            Datos.Execute(ProcUpdate, params)

        End If

        ' In modify mode this just reads back the Id that was passed in.
        Id = params(NombreId).Value

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        '---------------------------------------------------------------------
        ' Insert registro tabla padre
        '---------------------------------------------------------------------
        Dim rows() As DataRow = GLOBAL_ArchivosConfiguracionExtensiones.Select("IdArchivoConfiguracionExtension=" & Id)
        Dim row As DataRow

        ' Any cached row with this Id is deleted and rebuilt, so the table never holds two copies
        ' of one record.
        For Each row In rows

            row.Delete()

        Next

        row = GLOBAL_ArchivosConfiguracionExtensiones.NewRow
        row("IdArchivoConfiguracionExtension") = Id
        row("Extension") = uxtxtExtension.Valor
        row("TamañoMaximo") = uxnudTamañoMaximo.Valor
        row("Comprimible") = IIf(uxchkComprimir.Checked, 1, 0)
        ' ComprimibleTexto stores the display text that matches the numeric flag.
        row("ComprimibleTexto") = IIf(uxchkComprimir.Checked, "Sí", "No")

        GLOBAL_ArchivosConfiguracionExtensiones.Rows.Add(row)

        ' AcceptChanges drops the deleted rows and marks the new row as unchanged.
        GLOBAL_ArchivosConfiguracionExtensiones.AcceptChanges()
    End Sub

End Class
