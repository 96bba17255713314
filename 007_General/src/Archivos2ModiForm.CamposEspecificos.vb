' Manages the tab of type-specific fields on the file edit form. Choosing a file type, or pressing
' the reload button, runs CargarCamposEspecificos. That method has ComunGeneral.Otros build the
' field controls into uxTableLayoutPanel and fill them for this record, and removes the tab when
' no fields result. Before reloading, the typed password is checked and stored in sContraseña,
' which both load calls receive.
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Partial Public Class Archivos2ModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Variables "

#End Region

#Region " Controles "

#End Region

#Region " Clases "

    ''' <summary>
    ''' Pairs the id of a file-type field with an integer flag for whether it is required.
    ''' </summary>
    Private Structure CamposTipoArchivo

        Dim iIdArchivoTipoCampo As Integer
        Dim iObligatorio As Integer

    End Structure

#End Region

#Region " Métodos "

    Private Sub CargarCamposEspecificos()
        Try
            'AQUI APARECE LA PESTAÑA DE CAMPOS ESPECIFICOS
            If Not Me.bCargando Then
                Me.myTabPageDatosEspecificos = Me.uxTabPageOtros
                ' The tab is added back only when the control holds a single page, so repeated
                ' calls never add it twice after an earlier call removed it.
                If Me.uxTabControl.TabPages.Count = 1 Then Me.uxTabControl.TabPages.Add(myTabPageDatosEspecificos)

                ' A DBNull, zero or negative type clears the list instead of loading, and
                ' IsNullOrNothing turns Nothing into 0 for the calls.
                If Me.uxcmbTipoArchivo.Valor IsNot DBNull.Value AndAlso CInt(Me.uxcmbTipoArchivo.Valor) > 0 Then
                    ' The first call builds the controls and returns their list, which the second
                    ' call needs in order to fill them with this record's values.
                    myListCampos = ComunGeneral.Otros.CamposEspecificosCargarCampos(Me, Me.uxTableLayoutPanel, Me.myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos, IsNullOrNothing(Me.uxcmbTipoArchivo.Valor, 0), Me.Id, Me.sContraseña)
                    ComunGeneral.Otros.CamposEspecificosCargarDatos(Me, myListCampos, Me.uxTableLayoutPanel, Me.myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos, IsNullOrNothing(Me.uxcmbTipoArchivo.Valor, 0), Me.Id, Me.sContraseña)
                Else
                    myListCampos.Clear()
                End If
                ' An empty list, from no type or a type without fields, hides the tab; picking
                ' type 0 clears the list and removes it.
                If myListCampos.Count = 0 Then
                    Me.uxTabControl.Controls.Remove(Me.uxTabPageOtros)
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " Tab Otros "

    'Actualiza los campos cuando cambia el tipo de archivo
    Private Sub uxcmbTipoArchivo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoArchivo.SelectedValueChanged
        Try
            CargarCamposEspecificos()
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    'Vuelve a cargar los campos específicos, primero pide la contraseña
    Private Sub uxbtnVolverACargar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnVolverACargar.Click
        Dim bResultado As Boolean = False
        Dim sPassword As String = String.Empty

        Try
            bResultado = False
            ' The stored password is looked up for the owner type and the selected file type, then
            ' compared as an exact, case-sensitive string.
            sPassword = ComunGeneral.Otros.CamposEspecificosContraseñaGuardada(Me.myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos, IsNullOrNothing(Me.uxcmbTipoArchivo.Valor, 0))

            If sPassword <> Me.uxtxtContraseña.Valor Then
                MsgBox("La contraseña introducida es incorrecta.", MsgBoxStyle.Information, "Volver a cargar los datos")
            Else
                If bModificacionDetectada Then
                    ' Unsaved edits need a Yes before reloading; No leaves bResultado False and
                    ' nothing is reloaded.
                    If MsgBox("Atención: Si vuelve a cargar los datos, perderá las modificaciones realizadas. ¿Desea continuar?", MsgBoxStyle.YesNo, "Volver a cargar los datos") = MsgBoxResult.Yes Then bResultado = True
                Else
                    bResultado = True
                End If
                If bResultado Then
                    ' Saved first so CargarCamposEspecificos passes the accepted password to both
                    ' helper calls.
                    sContraseña = uxtxtContraseña.Valor
                    CargarCamposEspecificos()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    'Vacía el campo
    Private Sub uxbtnRestablecerDatos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnRestablecerDatos.Click
        Try
            PonerValor("", uxtxtOcr)
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    'Botón ampliar
    Private Sub uxbtnAmpliarDescripcion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAmpliarDescripcion.Click
        Dim frmAmpliarTexto As New Recursos.AmpliarTextoForm
        Try
            'Cargar el texto en el formulario de ampliar
            frmAmpliarTexto.Text = uxtxtOcr.Texto
            ' The caption comes from the field's Texto and the content from its Valor; copying
            ' MaxLength keeps the enlarged text within the field's limit.
            frmAmpliarTexto.Texto = uxtxtOcr.Valor
            frmAmpliarTexto.UtilizarControlOrtografico = True
            frmAmpliarTexto.MaxLength = uxtxtOcr.MaxLength
            frmAmpliarTexto.ShowDialog()

            'Actualizar control con los cambios realizados en el formulario de ampliar
            uxtxtOcr.Valor = frmAmpliarTexto.Texto
        Catch ex As Exception
            Log(ex, Me)
        Finally
            ' Disposed in Finally so the dialog is released even when showing it throws.
            frmAmpliarTexto.Dispose()
        End Try
    End Sub

#End Region

End Class
