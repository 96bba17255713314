' Edits a record that holds a legal name, a trade name, an identity document, an address, a
' currency, a default VAT and withholding, two document folders, a logo and a seal image. The
' overrides plug into the inherited edit-form flow. CargarControles copies the first row of
' myDataTable into the composite document and address panels and decodes the stored images.
' ValidarDatos marks missing fields through uxErrorProvider. GuardarDatos adds the panel values
' and JPEG-encoded images to the save parameters, reshaping the logo to a 1.84 width-to-height
' ratio with FixedSize, and GuardarOtrosDatos saves the assignment panel under this record's Id.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.IO

Public Class SociedadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Funciones / Sobreescritura"

    ''' <summary>
    ''' Shifts the three document controls 25 pixels right and narrows the text box by the same 25,
    ''' so its right edge stays where it was. The base PreInicializacion runs after this even if
    ''' these steps throw, because the exception is logged and swallowed.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            uxPanelDocumento.ComboBoxTipoDocumento.Left = uxPanelDocumento.ComboBoxTipoDocumento.Left + 25
            uxPanelDocumento.LabelDocumento.Left = uxPanelDocumento.LabelDocumento.Left + 25
            uxPanelDocumento.TextBoxDocumento.Left = uxPanelDocumento.TextBoxDocumento.Left + 25
            uxPanelDocumento.TextBoxDocumento.Width = uxPanelDocumento.TextBoxDocumento.Width - 25
            ' The abbreviation box is shown only for application 2. CargarControles and
            ' GuardarDatos test its Visible flag, so this line decides whether the abbreviation is
            ' loaded and saved at all.
            If GLOBAL_IdAplicacion = 2 Then
                uxtxtAbreviatura.Visible = True
                uxPanelDocumento.Width = 556
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

        MyBase.PreInicializacion()
    End Sub

    ''' <summary>
    ''' Only seeds a default folder for a new record (Id 0). It returns an empty DataTable on every
    ''' path, including after an exception, and does not fill myDataTable itself.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Try
            If Me.Id = 0 Then
                uxtxtDirectorioDocumentosEmpresa.Valor = "\informes\"
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
        Return New DataTable
    End Function


    Public Overrides Sub CargarControles()
        Try
            ' Reads only row 0. With no rows the controls keep whatever values they already had.
            If myDataTable.Rows.Count > 0 Then

                If uxtxtAbreviatura.Visible = True Then
                    PonerValor(myDataTable.Rows(0)(uxtxtAbreviatura.NombreCampo), uxtxtAbreviatura)
                End If

                PonerValor(myDataTable.Rows(0)("IdTipoDocumento"), uxPanelDocumento.ComboBoxTipoDocumento)
                PonerValor(myDataTable.Rows(0)("Documento"), uxPanelDocumento.TextBoxDocumento)
                PonerValor(myDataTable.Rows(0)("Direccion"), uxPanelDireccion.TextBoxDireccion)
                PonerValor(myDataTable.Rows(0)("IdPais"), uxPanelDireccion.ComboBoxPais)
                PonerValor(myDataTable.Rows(0)("CP"), uxPanelDireccion.TextBoxCodigoPostal)
                PonerValor(myDataTable.Rows(0)("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                PonerValor(myDataTable.Rows(0)("Poblacion"), uxPanelDireccion.TextBoxPoblacion)

                ' DBNull.ToString gives an empty string, so a null column skips decoding, and any
                ' non-empty value is cast to a byte array. The MemoryStream is not closed, because
                ' Image.FromStream needs its stream open for the image's lifetime.
                If myDataTable.Rows(0)("Logo").ToString <> "" Then
                    Dim p As Byte() = DirectCast(myDataTable.Rows(0)("Logo"), Byte())
                    Dim m As New System.IO.MemoryStream(p)
                    uxPictureBoxLogo.SizeMode = PictureBoxSizeMode.CenterImage
                    uxPictureBoxLogo.Image = System.Drawing.Image.FromStream(m)

                End If

                If myDataTable.Rows(0)("Sello").ToString <> "" Then
                    Dim p As Byte() = DirectCast(myDataTable.Rows(0)("Sello"), Byte())
                    Dim m As New System.IO.MemoryStream(p)
                    uxPictureBoxSello.SizeMode = PictureBoxSizeMode.CenterImage
                    uxPictureBoxSello.Image = System.Drawing.Image.FromStream(m)
                End If

            End If
            ' Runs whether or not a row was found, so the currency combo is set to 1 on every
            ' load; no column of the row is read for it.
            PonerValor(1, uxcmbMoneda)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub


    Public Overrides Sub PostInicializacion()
    End Sub

    ''' <summary>
    ''' Runs every check instead of stopping at the first failure, so all messages appear together,
    ''' and each passing check clears its own control's error. An exception makes the result False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim myValidado As Boolean = True
            If String.IsNullOrEmpty(uxtxtRazonSocial.Valor) Then
                uxErrorProvider.SetError(uxtxtRazonSocial, "Por favor, introduzca una razón social.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxtxtRazonSocial, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtNombreComercial.Valor) Then
                uxErrorProvider.SetError(uxtxtNombreComercial, "Por favor, introduzca un nombre comercial.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxtxtNombreComercial, String.Empty)
            End If

            If uxPanelDocumento.ComboBoxTipoDocumento.SelectedValue Is DBNull.Value Then
                uxErrorProvider.SetError(uxPanelDocumento, "Por favor, introduzca un tipo de documento.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxPanelDocumento, String.Empty)
            End If


            ' Shares uxPanelDocumento as error target with the type check, so whichever of the two
            ' runs last decides the panel's message, while myValidado keeps any earlier False. The
            ' country and province checks share uxPanelDireccion in the same way.
            If String.IsNullOrEmpty(uxPanelDocumento.TextBoxDocumento.Text) Then
                uxErrorProvider.SetError(uxPanelDocumento, "Por favor, introduzca un número de documento.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxPanelDocumento, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtRutaDocumentos.Valor) Then
                uxErrorProvider.SetError(uxtxtRutaDocumentos, "Por favor, introduzca una ruta para los documentos.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxtxtRutaDocumentos, String.Empty)
            End If

            ' IsNullOrNothing substitutes -1 for a missing selection, so no selection, and any id
            ' of 0 or below, fails the check.
            If CInt(IsNullOrNothing(uxPanelDireccion.ComboBoxPais.SelectedValue, -1)) <= 0 Then
                uxErrorProvider.SetError(uxPanelDireccion, "Por favor, introduzca un pais.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxPanelDireccion, String.Empty)
            End If

            If CInt(IsNullOrNothing(uxPanelDireccion.ComboBoxProvincia.SelectedValue, -1)) <= 0 Then
                uxErrorProvider.SetError(uxPanelDireccion, "Por favor, introduzca una provincia.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxPanelDireccion, String.Empty)
            End If

            ' The combo counts as unselected when CogeRegistroActual gives Nothing.
            If CogeRegistroActual(uxcmbIvaRepercutido.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbIvaRepercutido, "Por favor, seleccione el IVA predeterminado.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxcmbIvaRepercutido, String.Empty)
            End If

            If CogeRegistroActual(uxcmbRetencionFacturasClientes.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbRetencionFacturasClientes, "Por favor, seleccione la retención predeterminada.")
                myValidado = False
            Else
                uxErrorProvider.SetError(uxcmbRetencionFacturasClientes, String.Empty)
            End If

            Return myValidado
        Catch ex As Exception
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        Try
            ' The abbreviation goes under the control's own NombreParametro and only when the
            ' control is visible, matching CargarControles.
            If uxtxtAbreviatura.Visible = True Then
                enlaces.ParametrosExtra.Add(uxtxtAbreviatura.NombreParametro, uxtxtAbreviatura.Valor)
            End If

            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            ' Selected values are passed as they are, so an empty selection goes through as
            ' whatever SelectedValue holds.
            enlaces.ParametrosExtra.Add("@IdTipoDocumento", uxPanelDocumento.ComboBoxTipoDocumento.SelectedValue)
            enlaces.ParametrosExtra.Add("@Documento", uxPanelDocumento.TextBoxDocumento.Text)
            enlaces.ParametrosExtra.Add("@Direccion", uxPanelDireccion.TextBoxDireccion.Text)
            enlaces.ParametrosExtra.Add("@IdPais", uxPanelDireccion.ComboBoxPais.SelectedValue)
            enlaces.ParametrosExtra.Add("@CP", uxPanelDireccion.TextBoxCodigoPostal.Text)
            enlaces.ParametrosExtra.Add("@IdProvincia", uxPanelDireccion.ComboBoxProvincia.SelectedValue)
            enlaces.ParametrosExtra.Add("@Poblacion", uxPanelDireccion.TextBoxPoblacion.Text)

            ' Fits the logo onto a 1.84:1 canvas. A wider image keeps its width, and the height
            ' becomes width/1.84; a narrower one keeps its height, and the width becomes
            ' height*1.84. An exact ratio is saved unchanged. For example, 400x100 (ratio 4) goes
            ' to a 400x217 canvas, and 100x200 (ratio 0.5) goes to 184x200, with FixedSize filling
            ' the extra space white.
            If uxPictureBoxLogo.Image IsNot Nothing Then
                Dim d As New MemoryStream

                Dim tamañooriginal As Single = uxPictureBoxLogo.Image.Width / uxPictureBoxLogo.Image.Height

                If tamañooriginal > 1.84 Then
                    Using imgAjustada As System.Drawing.Image = FixedSize(uxPictureBoxLogo.Image, uxPictureBoxLogo.Image.Width, uxPictureBoxLogo.Image.Width / 1.84)
                        imgAjustada.Save(d, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End Using
                Else
                    If tamañooriginal < 1.84 Then
                        Using imgAjustada As System.Drawing.Image = FixedSize(uxPictureBoxLogo.Image, uxPictureBoxLogo.Image.Height * 1.84, uxPictureBoxLogo.Image.Height)
                            imgAjustada.Save(d, System.Drawing.Imaging.ImageFormat.Jpeg)
                        End Using
                    Else
                        uxPictureBoxLogo.Image.Save(d, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End If
                End If

                ' The VB bound is inclusive, so Length-1 gives an array of exactly Length bytes.
                ' Position is rewound because Save leaves the stream at its end.
                Dim data(CInt(d.Length - 1)) As Byte
                d.Position = 0
                d.Read(data, 0, CInt(d.Length))
                enlaces.ParametrosExtra.Add("@Logo", data, SqlDbType.VarBinary)
            Else
                enlaces.ParametrosExtra.Add("@Logo", DBNull.Value, SqlDbType.VarBinary)
            End If

            If uxPictureBoxSello.Image IsNot Nothing Then
                Dim d As New MemoryStream
                ' The seal is encoded as JPEG at its own size, with no reshaping.
                uxPictureBoxSello.Image.Save(d, System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim data(CInt(d.Length - 1)) As Byte
                d.Position = 0
                d.Read(data, 0, CInt(d.Length))
                enlaces.ParametrosExtra.Add("@Sello", data, SqlDbType.VarBinary)
            Else
                enlaces.ParametrosExtra.Add("@Sello", DBNull.Value, SqlDbType.VarBinary)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Both parameters must already exist in ParametrosGuardar.Parametros. Only their default
    ''' values are set here, before GuardaDatosAsignados writes the assignments under this record's
    ''' Id.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            uxPanelAsignacion.ParametrosGuardar.Parametros("@IdSociedadGrupo").ValorPorDefecto = Me.Id
            uxPanelAsignacion.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxPanelAsignacion.GuardaDatosAsignados()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region


    Private Sub uxbtnRutaLogo_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnRutaLogo.Click
        Try
            ' Only the path text and ImageLocation are set. GuardarDatos later encodes whatever
            ' Image the picture box holds.
            If uxOpenFileDialog.ShowDialog() = DialogResult.OK AndAlso uxOpenFileDialog.FileName <> "" Then
                uxtxtRutaLogo.Valor = uxOpenFileDialog.FileName
                uxPictureBoxLogo.ImageLocation = uxOpenFileDialog.FileName
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnRutaSello_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnRutaSello.Click
        Try
            If uxOpenFileDialog.ShowDialog() = DialogResult.OK AndAlso uxOpenFileDialog.FileName <> "" Then
                uxtxtRutaSello.Valor = uxOpenFileDialog.FileName
                uxPictureBoxSello.ImageLocation = uxOpenFileDialog.FileName
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the IdSociedadGrupo filter only for a saved record; a new record (Id 0) loads the
    ''' available list without it.
    ''' </summary>
    Private Sub uxPanelAsignacion_PreCargaDisponibles(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelAsignacion.PreCargaDisponibles
        Try
            If Me.Id > 0 Then
                uxPanelAsignacion.ParametrosSelectDisponibles.Parametros.Add("IdSociedadGrupo", Me.Id)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' An empty postcode does nothing. Otherwise the first row of up_Localidades_Select fills
    ''' country, province and town, and no match clears only the town, leaving country and province
    ''' as they were.
    ''' </summary>
    Private Sub uxPanelDireccion_LostFocusTextBoxCodigoPostal(sender As System.Object, e As System.EventArgs) Handles uxPanelDireccion.LostFocusTextBoxCodigoPostal
        Try
            If Len(uxPanelDireccion.TextBoxCodigoPostal.Text) > 0 Then
                Dim myData As DataTable = Datos.Select("up_Localidades_Select", New Object() {"@CodigoPostal", uxPanelDireccion.TextBoxCodigoPostal.Text})

                If myData.Rows.Count > 0 Then
                    PonerValor(myData.Rows(0)("IdPais"), uxPanelDireccion.ComboBoxPais)
                    PonerValor(myData.Rows(0)("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                    PonerValor(myData.Rows(0)("Nombre"), uxPanelDireccion.TextBoxPoblacion)
                Else
                    uxPanelDireccion.TextBoxPoblacion.Text = ""
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnBorrarLogo_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnBorrarLogo.Click
        Try
            uxtxtRutaLogo.Valor = ""
            uxPictureBoxLogo.ImageLocation = Nothing
            uxPictureBoxLogo.Image = Nothing
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnBorrarSello_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnBorrarSello.Click
        Try
            uxtxtRutaSello.Valor = ""
            uxPictureBoxSello.ImageLocation = Nothing
            uxPictureBoxSello.Image = Nothing
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the previous value when the dialog is cancelled or returns an empty path.
    ''' </summary>
    Private Sub uxbtnRutaDocumentos_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnRutaDocumentos.Click
        Try
            If uxFolderBrowserDialog.ShowDialog() = DialogResult.OK AndAlso uxFolderBrowserDialog.SelectedPath <> "" Then
                uxtxtRutaDocumentos.Valor = uxFolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnRutaEmp_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnRutaEmp.Click
        Try
            If uxFolderBrowserDialog.ShowDialog() = DialogResult.OK AndAlso uxFolderBrowserDialog.SelectedPath <> "" Then
                uxtxtDirectorioDocumentosEmpresa.Valor = uxFolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Scales to fit inside Width x Height while keeping the aspect ratio, dividing both sides by
    ''' the larger shrink factor. For example, 800x400 into 200x200 gives factors 4 and 2, so the
    ''' target is 200x100. FixedSize then fills it exactly, with no bands.
    ''' </summary>
    Public Shared Function reducearchivo(ByVal myImagen As System.Drawing.Image, ByVal Width As Integer, ByVal Height As Integer) As System.Drawing.Image

        Dim tangoOrigen As Single = myImagen.Width / Width
        Dim tangoOrigen2 As Single = myImagen.Height / Height

        If tangoOrigen >= tangoOrigen2 Then
            Return FixedSize(myImagen, Width, myImagen.Height / tangoOrigen)
        Else
            Return FixedSize(myImagen, myImagen.Width / tangoOrigen2, Height)
        End If
    End Function


    ''' <summary>
    ''' Draws the source onto a new white Width x Height 24-bit bitmap, scaled by the smaller of the
    ''' two ratios and centred on the other axis. For example, 400x100 into 400x217 gives nPercentW
    ''' 1 and nPercentH 2.17, so nPercent is 1. Then destY = CInt(117/2) = 58, since CInt rounds
    ''' 58.5 to even, and the image is drawn 400x100 at y 58.
    ''' </summary>
    Private Shared Function FixedSize(ByVal imgPhoto As System.Drawing.Image, ByVal Width As Integer, ByVal Height As Integer) As System.Drawing.Image

        Dim sourceWidth As Integer = imgPhoto.Width
        Dim sourceHeight As Integer = imgPhoto.Height
        Dim sourceX As Integer = 0
        Dim sourceY As Integer = 0
        Dim destX As Integer = 0
        Dim destY As Integer = 0
        Dim nPercent As Double = 0
        Dim nPercentW As Double = 0
        Dim nPercentH As Double = 0
        nPercentW = (Width / sourceWidth)
        nPercentH = (Height / sourceHeight)
        If nPercentH < nPercentW Then
            nPercent = nPercentH
            destX = CInt((Width - (sourceWidth * nPercent)) / 2)
        Else
            nPercent = nPercentW
            destY = CInt((Height - (sourceHeight * nPercent)) / 2)
        End If
        Dim destWidth As Integer = CInt((sourceWidth * nPercent))
        Dim destHeight As Integer = CInt((sourceHeight * nPercent))
        ' The canvas always has the requested size, whatever the source size; the parts outside
        ' the drawn rectangle stay white from Clear.
        Dim bmPhoto As Bitmap = New Bitmap(Width, Height, PixelFormat.Format24bppRgb)
        bmPhoto.SetResolution(100, 100)
        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        grPhoto.Clear(Color.White)
        grPhoto.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        grPhoto.DrawImage(imgPhoto, New Rectangle(destX, destY, destWidth, destHeight), New Rectangle(sourceX, sourceY, sourceWidth, sourceHeight), GraphicsUnit.Pixel)
        ' Only the Graphics is disposed here. The returned bitmap belongs to the caller, who in
        ' GuardarDatos disposes it through Using.
        grPhoto.Dispose()
        Return bmPhoto

    End Function

End Class
