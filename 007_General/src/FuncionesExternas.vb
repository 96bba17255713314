Imports System.Xml.Serialization
Imports System.IO
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones
Imports General.FacturaElectronica
Imports Recursos.ImpresionInformes2

''' <summary>
''' Holds only Shared subs, so callers use it without creating an instance, and none of the subs
''' calls another.
''' </summary>
Public Class FuncionesExternas
    ''' <summary>
    ''' Builds one Facturae document for a single customer invoice and serializes it to
    ''' gestorDocumentos.Ruta. The order is fixed: load data, check required fields, settle the
    ''' target path, open the file, build the file header, then the seller and buyer, then the
    ''' invoice body, and finally serialize and optionally show the result. gestorDocumentos is
    ''' passed ByRef and its Ruta is overwritten when the save dialog is used, so the caller sees
    ''' the chosen path afterwards.
    ''' </summary>
    Public Shared Sub ExportarFacturae(ByRef gestorDocumentos As Comun.Impresiones.GestorDocumentos, idFacturaCliente As Integer)
        Dim documentoFacturae As New FacturaElectronica.Facturae
        ' The procedure returns four result sets that are read by position: invoice header,
        ' invoice lines, output-tax summary rows and withheld-tax summary rows. Everything below
        ' assumes the header set has at least one row, since only Rows(0) is used.
        Dim ds As DataSet = Comun.Datos.SelectDataSet("up_FacturasClientes_Select_DatosFacturae", _
                                                      "@IdsFacturaCliente", idFacturaCliente)
        Dim dtFacturaCliente As DataTable = ds.Tables(0)
        Dim dtFacturaClienteLinea As DataTable = ds.Tables(1)
        Dim dtTaxesOutputs As DataTable = ds.Tables(2)
        Dim dtTaxesWithheld As DataTable = ds.Tables(3)

        ' The serializer is built from the Facturae root type, so the element names in the output
        ' come from that type's serialization attributes and not from this method.
        Dim serializer As XmlSerializer = New XmlSerializer(GetType(FacturaElectronica.Facturae))

        'genero las comprobaciones
        If dtFacturaCliente.Rows(0).IsNull("NumeroFacturaCompleto") Then
            ' The checks run in this order and the first missing field stops the export with a
            ' message, before any dialog is shown or any file is created. These are the fields
            ' later used to build the file name, the batch identifier and both tax identification
            ' numbers.
            MsgBox("El número de factura completo es un dato requerido.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        If dtFacturaCliente.Rows(0).IsNull("IdTipoDocumentoSociedad") Then
            MsgBox("El tipo de documento del emisor (sociedad) es un dato requerido.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        If dtFacturaCliente.Rows(0).IsNull("IdTipoDocumentoCliente") Then
            MsgBox("El tipo de documento del receptor (cliente) es un dato requerido.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        If dtFacturaCliente.Rows(0).IsNull("DocumentoSociedad") Then
            MsgBox("El documento del emisor (sociedad) es un dato requerido.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        If dtFacturaCliente.Rows(0).IsNull("DocumentoCliente") Then
            MsgBox("El documento del receptor (cliente) es un dato requerido.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        If dtFacturaCliente.Rows(0).IsNull("PaisSociedadISO2") Then
            MsgBox("El país del emisor (sociedad) es un dato requerido.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        If dtFacturaCliente.Rows(0).IsNull("PaisClienteISO2") Then
            MsgBox("El país del receptor (cliente) es un dato requerido.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If

        'si no se define una ruta llamo a un formulario para definir que se loquiere hacer con el docuemnto
        If gestorDocumentos.Guardar Then
            ' Used as a save-file picker: CheckFileExists is False so a new file name can be
            ' typed. When Guardar is False no dialog appears and Ruta must already hold the target
            ' path.
            Dim openfile As New OpenFileDialog
            openfile.CheckPathExists = True
            openfile.CheckFileExists = False
            ' The default name is country code, then document, then invoice number, with null
            ' columns read as text through CogeTextoSinNulos. For example "ES" and "X1" and "F-7"
            ' give "ESX1F-7.xml". Cancelling the dialog leaves the method without writing
            ' anything.
            openfile.FileName = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisSociedadISO2")) & Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DocumentoSociedad")) & Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("NumeroFacturaCompleto")) & ".xml"
            If openfile.ShowDialog() = DialogResult.OK Then
                gestorDocumentos.Ruta = openfile.FileName
            Else
                Exit Sub
            End If
        End If

        Dim fs As FileStream
        ' FileMode.Create replaces any existing file at this path. The stream stays open until it
        ' is closed after serialization.
        fs = New System.IO.FileStream(gestorDocumentos.Ruta, FileMode.Create)

        ' The nested header objects must be created before the With block below sets their
        ' members, otherwise those assignments would hit Nothing references.
        documentoFacturae.FileHeader = New FileHeaderType
        documentoFacturae.FileHeader.Batch = New BatchType
        documentoFacturae.FileHeader.Batch.TotalInvoicesAmount = New AmountType
        documentoFacturae.FileHeader.Batch.TotalOutstandingAmount = New AmountType
        documentoFacturae.FileHeader.Batch.TotalExecutableAmount = New AmountType
        With documentoFacturae.FileHeader
            'cabecera diferente dependiendo o no de si es fraccionada
            .SchemaVersion = SchemaVersionType.Item32
            .Modality = ModalityType.I
            .InvoiceIssuerType = InvoiceIssuerTypeType.EM
            ' Uses the same concatenation as the default file name, without the ".xml" extension,
            ' so "ES", "X1" and "F-7" give "ESX1F-7".
            .Batch.BatchIdentifier = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisSociedadISO2")) & Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DocumentoSociedad")) & Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("NumeroFacturaCompleto"))
            ' The count is always 1 because exactly one invoice is placed in Invoices further
            ' down, and all three batch totals take the same grand total of that invoice.
            .Batch.InvoicesCount = 1
            ' Format uses the current culture, so the comma replace makes the decimal separator a
            ' point. For example 1234.5 in a comma-decimal culture formats to "1234,50" and
            ' becomes "1234.50". The pattern has no grouping, so no thousands separators appear.
            .Batch.TotalInvoicesAmount.TotalAmount = Format(dtFacturaCliente.Rows(0)("TotalConIvaYRecargoYRetencion"), "################0.00").Replace(",", ".")
            .Batch.TotalOutstandingAmount.TotalAmount = Format(dtFacturaCliente.Rows(0)("TotalConIvaYRecargoYRetencion"), "################0.00").Replace(",", ".")
            .Batch.TotalExecutableAmount.TotalAmount = Format(dtFacturaCliente.Rows(0)("TotalConIvaYRecargoYRetencion"), "################0.00").Replace(",", ".")
            .Batch.InvoiceCurrencyCode = CurrencyCodeType.EUR
        End With
        documentoFacturae.Parties = New PartiesType
        documentoFacturae.Parties.SellerParty = New BusinessType
        documentoFacturae.Parties.SellerParty.TaxIdentification = New TaxIdentificationType
        ' The seller gets exactly one administrative centre, which is created here before the With
        ' block fills it.
        ReDim documentoFacturae.Parties.SellerParty.AdministrativeCentres(0)
        documentoFacturae.Parties.SellerParty.AdministrativeCentres(0) = New AdministrativeCentreType
        With documentoFacturae.Parties.SellerParty
            ' A document type id of 29 makes the seller code J, and any other id makes it F. That
            ' choice decides below whether a LegalEntityType or an IndividualType is built.
            If CInt(dtFacturaCliente.Rows(0)("IdTipoDocumentoSociedad")) = 29 Then .TaxIdentification.PersonTypeCode = PersonTypeCodeType.J Else .TaxIdentification.PersonTypeCode = PersonTypeCodeType.F
            .TaxIdentification.TaxIdentificationNumber = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisSociedadISO2")) & Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DocumentoSociedad"))
            ' The internal company id, read as text, is used as the party identification.
            .PartyIdentification = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("IdSociedad"))
            ' Centre code and names are written as empty strings. The role code differs by party:
            ' Item09 for the seller here and Item02 for the buyer.
            .AdministrativeCentres(0).CentreCode = String.Empty
            .AdministrativeCentres(0).RoleTypeCode = RoleTypeCodeType.Item09
            .AdministrativeCentres(0).Name = String.Empty
            .AdministrativeCentres(0).FirstSurname = String.Empty
            .AdministrativeCentres(0).SecondSurname = String.Empty
            ' The three-letter country code chooses the address shape. "ESP" gives an AddressType
            ' with separate post code and town. Anything else gives an OverseasAddressType, which
            ' joins them with one space, so post code "P1" and town "T1" give "P1 T1".
            If CStr(dtFacturaCliente.Rows(0)("PaisSociedadISO3")) = "ESP" Then
                Dim dt_AddressInSpain As New AddressType
                dt_AddressInSpain.Address = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DireccionSociedad"))
                dt_AddressInSpain.PostCode = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("CodigoPostalSociedad"))
                dt_AddressInSpain.Town = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PoblacionSociedad"))
                dt_AddressInSpain.Province = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("ProvinciaSociedad"))
                dt_AddressInSpain.CountryCode = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisSociedadISO3"))
                .AdministrativeCentres(0).Item = dt_AddressInSpain
            Else
                Dim dt_OverseasAddress As New OverseasAddressType
                dt_OverseasAddress.Address = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DireccionSociedad"))
                dt_OverseasAddress.PostCodeAndTown = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("CodigoPostalSociedad")) & " " & CStr(dtFacturaCliente.Rows(0)("PoblacionSociedad"))
                dt_OverseasAddress.Province = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("ProvinciaSociedad"))
                dt_OverseasAddress.CountryCode = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisSociedadISO3"))
                .AdministrativeCentres(0).Item = dt_OverseasAddress
            End If
            ' Only J or F can have been assigned above, so exactly one of the two cases runs.
            Select Case .TaxIdentification.PersonTypeCode
                Case PersonTypeCodeType.J
                    Dim dt_LegalEntity As New LegalEntityType
                    dt_LegalEntity.CorporateName = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("RazonSocialSociedad"))
                    dt_LegalEntity.TradeName = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("NombreComercialSociedad"))
                    dt_LegalEntity.RegistrationData = New RegistrationDataType
                    ' The entity receives the same address object already placed in the
                    ' administrative centre, so the one address is serialized in both places.
                    dt_LegalEntity.Item = .AdministrativeCentres(0).Item
                    .Item = dt_LegalEntity
                Case PersonTypeCodeType.F
                    Dim dt_Individual As New IndividualType
                    ' An individual seller has its company name column written to both the first
                    ' name and the first surname, with an empty second surname.
                    dt_Individual.Name = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("RazonSocialSociedad")) 'comprobar
                    dt_Individual.FirstSurname = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("RazonSocialSociedad")) 'comprobar
                    dt_Individual.SecondSurname = String.Empty
                    dt_Individual.Item = .AdministrativeCentres(0).Item
                    .Item = dt_Individual
            End Select
        End With
        ' The buyer block follows the seller block step for step, using the customer columns
        ' instead of the company columns.
        documentoFacturae.Parties.BuyerParty = New BusinessType
        documentoFacturae.Parties.BuyerParty.TaxIdentification = New TaxIdentificationType
        ReDim documentoFacturae.Parties.BuyerParty.AdministrativeCentres(0)
        documentoFacturae.Parties.BuyerParty.AdministrativeCentres(0) = New AdministrativeCentreType
        With documentoFacturae.Parties.BuyerParty
            ' The same document type id rule as for the seller: 29 gives J and any other value
            ' gives F.
            If CInt(dtFacturaCliente.Rows(0)("IdTipoDocumentoCliente")) = 29 Then .TaxIdentification.PersonTypeCode = PersonTypeCodeType.J Else .TaxIdentification.PersonTypeCode = PersonTypeCodeType.F
            .TaxIdentification.TaxIdentificationNumber = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisClienteISO2")) & Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DocumentoCliente"))
            .PartyIdentification = CStr(dtFacturaCliente.Rows(0)("IdCliente"))
            .AdministrativeCentres(0).CentreCode = String.Empty
            .AdministrativeCentres(0).RoleTypeCode = RoleTypeCodeType.Item02
            .AdministrativeCentres(0).Name = String.Empty
            .AdministrativeCentres(0).FirstSurname = String.Empty
            .AdministrativeCentres(0).SecondSurname = String.Empty
            ' Same address split as for the seller, chosen by the customer's three-letter country
            ' code.
            If CStr(dtFacturaCliente.Rows(0)("PaisClienteISO3")) = "ESP" Then
                Dim dt_AddressInSpain As New AddressType
                dt_AddressInSpain.Address = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DireccionCliente"))
                dt_AddressInSpain.PostCode = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("CodigoPostalCliente"))
                dt_AddressInSpain.Town = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PoblacionCliente"))
                dt_AddressInSpain.Province = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("ProvinciaCliente"))
                dt_AddressInSpain.CountryCode = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisClienteISO3"))
                .AdministrativeCentres(0).Item = dt_AddressInSpain
            Else
                Dim dt_OverseasAddress As New OverseasAddressType
                dt_OverseasAddress.Address = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("DireccionCliente"))
                dt_OverseasAddress.PostCodeAndTown = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("CodigoPostalCliente")) & " " & Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PoblacionCliente"))
                dt_OverseasAddress.Province = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("ProvinciaCliente"))
                dt_OverseasAddress.CountryCode = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("PaisClienteISO3"))
                .AdministrativeCentres(0).Item = dt_OverseasAddress
            End If
            Select Case .TaxIdentification.PersonTypeCode
                Case PersonTypeCodeType.J
                    Dim dt_LegalEntity As New LegalEntityType
                    dt_LegalEntity.CorporateName = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("RazonSocialCliente"))
                    dt_LegalEntity.TradeName = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("NombreComercialCliente"))
                    dt_LegalEntity.RegistrationData = New RegistrationDataType
                    dt_LegalEntity.Item = .AdministrativeCentres(0).Item
                    .Item = dt_LegalEntity
                Case PersonTypeCodeType.F
                    Dim dt_Individual As New IndividualType
                    dt_Individual.Name = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("RazonSocialCliente"))
                    dt_Individual.FirstSurname = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("RazonSocialCliente"))
                    dt_Individual.SecondSurname = String.Empty
                    dt_Individual.Item = .AdministrativeCentres(0).Item
                    .Item = dt_Individual
            End Select
        End With

        ' The invoice parts are created first because the loops and the With block below write
        ' into their members directly.
        Dim invoice As New InvoiceType
        invoice.InvoiceHeader = New InvoiceHeaderType
        invoice.InvoiceIssueData = New InvoiceIssueDataType
        invoice.InvoiceTotals = New InvoiceTotalsType
        ' The array starts with one slot. When the table has no rows it stays one slot long with a
        ' Nothing element; otherwise the loop grows it to match the row count.
        ReDim invoice.TaxesOutputs(0)
        For Each drTaxesOutputs As DataRow In dtTaxesOutputs.Rows
            With invoice
                ' ReDim Preserve raises the upper bound to this row's position while keeping the
                ' earlier entries, so three rows end as indexes 0, 1 and 2.
                ReDim Preserve .TaxesOutputs(dtTaxesOutputs.Rows.IndexOf(drTaxesOutputs))
            End With
            invoice.TaxesOutputs(dtTaxesOutputs.Rows.IndexOf(drTaxesOutputs)) = New TaxOutputType
            ' The rate, the taxable base and the tax amount come from the summary row and are
            ' formatted with two decimals and a decimal point.
            invoice.TaxesOutputs(dtTaxesOutputs.Rows.IndexOf(drTaxesOutputs)).TaxRate = Format(drTaxesOutputs("PorcentajeIVAYRecargo"), "################0.00").Replace(",", ".")
            invoice.TaxesOutputs(dtTaxesOutputs.Rows.IndexOf(drTaxesOutputs)).TaxableBase = New AmountType
            invoice.TaxesOutputs(dtTaxesOutputs.Rows.IndexOf(drTaxesOutputs)).TaxableBase.TotalAmount = Format(drTaxesOutputs("ImporteTotal"), "################0.00").Replace(",", ".")
            invoice.TaxesOutputs(dtTaxesOutputs.Rows.IndexOf(drTaxesOutputs)).TaxAmount = New AmountType
            invoice.TaxesOutputs(dtTaxesOutputs.Rows.IndexOf(drTaxesOutputs)).TaxAmount.TotalAmount = Format(drTaxesOutputs("IVAYRecargo"), "################0.00").Replace(",", ".")
        Next
        'dtTaxesWithholdings
        ReDim invoice.TaxesWithheld(0)
        ' Withheld taxes are filled the same way as output taxes, from the fourth result set,
        ' using the withholding percentage, base and amount columns.
        For Each drTaxesWithheld As DataRow In dtTaxesWithheld.Rows
            With invoice
                ReDim Preserve .TaxesWithheld(dtTaxesWithheld.Rows.IndexOf(drTaxesWithheld))
            End With
            invoice.TaxesWithheld(dtTaxesWithheld.Rows.IndexOf(drTaxesWithheld)) = New TaxType
            invoice.TaxesWithheld(dtTaxesWithheld.Rows.IndexOf(drTaxesWithheld)).TaxRate = Format(drTaxesWithheld("PorcentajeRetencion"), "################0.00").Replace(",", ".")
            invoice.TaxesWithheld(dtTaxesWithheld.Rows.IndexOf(drTaxesWithheld)).TaxableBase = New AmountType
            invoice.TaxesWithheld(dtTaxesWithheld.Rows.IndexOf(drTaxesWithheld)).TaxableBase.TotalAmount = Format(drTaxesWithheld("ImporteTotal"), "################0.00").Replace(",", ".")
            invoice.TaxesWithheld(dtTaxesWithheld.Rows.IndexOf(drTaxesWithheld)).TaxAmount = New AmountType
            invoice.TaxesWithheld(dtTaxesWithheld.Rows.IndexOf(drTaxesWithheld)).TaxAmount.TotalAmount = Format(drTaxesWithheld("Retencion"), "################0.00").Replace(",", ".")
        Next

        ' Items starts with one slot and the line loop grows it, the same way as the tax arrays
        ' above.
        ReDim invoice.Items(0)
        With invoice
            ' The document type is always FA, and language and currencies are fixed values.
            .InvoiceHeader.InvoiceDocumentType = InvoiceDocumentTypeType.FA
            .InvoiceHeader.InvoiceNumber = Comun.Datos.CogeTextoSinNulos(dtFacturaCliente.Rows(0)("NumeroFacturaCompleto"))
            ' The issue date is assigned straight from the data row, without going through
            ' CogeTextoSinNulos.
            .InvoiceIssueData.IssueDate = dtFacturaCliente.Rows(0)("FechaFactura")
            .InvoiceIssueData.LanguageName = LanguageCodeType.es
            .InvoiceIssueData.InvoiceCurrencyCode = CurrencyCodeType.EUR
            .InvoiceIssueData.TaxCurrencyCode = CurrencyCodeType.EUR

            ' The gross amount and the gross amount before taxes both take the taxable base. The
            ' three totals set after the tax totals all take the same grand total used in the
            ' batch header.
            .InvoiceTotals.TotalGrossAmount = Format(dtFacturaCliente.Rows(0)("BaseImponible"), "################0.00").Replace(",", ".")
            .InvoiceTotals.TotalGrossAmountBeforeTaxes = Format(dtFacturaCliente.Rows(0)("BaseImponible"), "################0.00").Replace(",", ".")
            .InvoiceTotals.TotalTaxOutputs = Format(dtFacturaCliente.Rows(0)("TotalIvaYRecargo"), "################0.00").Replace(",", ".")
            .InvoiceTotals.TotalTaxesWithheld = Format(dtFacturaCliente.Rows(0)("TotalRetencion"), "################0.00").Replace(",", ".")
            .InvoiceTotals.TotalOutstandingAmount = Format(dtFacturaCliente.Rows(0)("TotalConIvaYRecargoYRetencion"), "################0.00").Replace(",", ".")
            .InvoiceTotals.TotalExecutableAmount = Format(dtFacturaCliente.Rows(0)("TotalConIvaYRecargoYRetencion"), "################0.00").Replace(",", ".")
            .InvoiceTotals.InvoiceTotal = Format(dtFacturaCliente.Rows(0)("TotalConIvaYRecargoYRetencion"), "################0.00").Replace(",", ".")

            ' Each invoice line becomes one InvoiceLineType stored at the line's position in the
            ' result set.
            For Each drFacturaClienteLinea As DataRow In dtFacturaClienteLinea.Rows
                ReDim Preserve .Items(dtFacturaClienteLinea.Rows.IndexOf(drFacturaClienteLinea))
                Dim dt_InvoiceLine As New InvoiceLineType
                With dt_InvoiceLine
                    .ItemDescription = Comun.Datos.CogeTextoSinNulos(drFacturaClienteLinea("Concepto"))
                    ' Quantity uses two decimals, while price, gross amount and total cost use
                    ' six. For example an amount of 12.3456789 becomes "12.345679" as cost but
                    ' "12.35" as the taxable base below.
                    .Quantity = Format(drFacturaClienteLinea("Cantidad"), "################0.00").Replace(",", ".")
                    .UnitPriceWithoutTax = Format(drFacturaClienteLinea("Precio"), "################0.000000").Replace(",", ".")
                    .GrossAmount = Format(drFacturaClienteLinea("Importe"), "################0.000000").Replace(",", ".")
                    .TotalCost = Format(drFacturaClienteLinea("Importe"), "################0.000000").Replace(",", ".")
                    ' Every line gets exactly one output tax entry with tax type Item01, whose
                    ' base is the line amount.
                    ReDim .TaxesOutputs(0)
                    .TaxesOutputs(0) = New InvoiceLineTypeTax
                    .TaxesOutputs(0).TaxTypeCode = TaxTypeCodeType.Item01
                    .TaxesOutputs(0).TaxRate = Format(drFacturaClienteLinea("PorcentajeIVAYRecargo"), "################0.00").Replace(",", ".")
                    .TaxesOutputs(0).TaxableBase = New AmountType
                    .TaxesOutputs(0).TaxableBase.TotalAmount = Format(drFacturaClienteLinea("Importe"), "################0.00").Replace(",", ".")
                    ' Every line also gets exactly one withheld tax entry, with the same tax type
                    ' and the same base, using the line's withholding percentage as its rate.
                    ReDim .TaxesWithheld(0)
                    .TaxesWithheld(0) = New TaxType()
                    .TaxesWithheld(0).TaxTypeCode = TaxTypeCodeType.Item01
                    .TaxesWithheld(0).TaxRate = Format(drFacturaClienteLinea("PorcentajeRetencion"), "################0.00").Replace(",", ".")
                    .TaxesWithheld(0).TaxableBase = New AmountType
                    .TaxesWithheld(0).TaxableBase.TotalAmount = Format(drFacturaClienteLinea("Importe"), "################0.00").Replace(",", ".")
                End With
                ' The array was already grown to this index at the top of the loop, so the
                ' assignment stays inside its bounds.
                .Items(dtFacturaClienteLinea.Rows.IndexOf(drFacturaClienteLinea)) = dt_InvoiceLine
            Next
        End With

        ' One invoice per document, which matches InvoicesCount = 1 in the batch header.
        ReDim documentoFacturae.Invoices(0)
        documentoFacturae.Invoices(0) = invoice

        serializer.Serialize(fs, documentoFacturae)

        ' Closing the stream flushes the written XML to disk before the viewer below opens the
        ' same path.
        fs.Close()

        ' When Mostrar is set, the file is shown in a viewer form opened as an MDI child of the
        ' main form. Show does not wait, so the method returns while the viewer is still open.
        If gestorDocumentos.Mostrar Then
            Dim frmMensaje As New Recursos.VisualizadorForm
            frmMensaje.Ruta = gestorDocumentos.Ruta
            frmMensaje.MdiParent = GLOBAL_FormularioPrincipalInstancia
            frmMensaje.Show()
        End If
    End Sub

    ''' <summary>
    ''' Creates one supplier invoice with its lines from a Facturae XML file at
    ''' gestorDocumentos.Ruta, and returns the new id through gestorDocumentos.Id. The header insert
    ''' has to run first because every line insert needs the id it returns.
    ''' </summary>
    Public Shared Sub ImportarFacturae(ByRef gestorDocumentos As Comun.Impresiones.GestorDocumentos)
        'Utilizar la paret de lectura de la facturae para generar facturas proveedor
        Dim ds As New DataSet
        ' ReadXml infers the tables from the element names, so each kind of element becomes a
        ' table with that name, such as InvoiceHeader, TaxIdentification or InvoiceLine. Rows are
        ' added in document order, and nested elements are linked to their parents by generated
        ' columns ending in _Id.
        ds.ReadXml(System.Xml.XmlReader.Create(gestorDocumentos.Ruta))

        Dim gestor As New Recursos.Comun.Datos.GestorParametros
        ' Sent as 0 and marked InputOutput so the procedure can return the new invoice id in it,
        ' which is read once the insert has run.
        gestor.Add("@IdFacturaProveedor", 0, ParameterDirection.InputOutput)
        ' Internal ids and document types are sent as DBNull because the file carries no internal
        ' ids.
        gestor.Add("@IdFacturaCliente", DBNull.Value)
        ' Only the first InvoiceHeader and InvoiceIssueData rows are used, so a file with several
        ' invoices imports only the first one's header.
        gestor.Add("@NumeroFacturaCompleto", ds.Tables("InvoiceHeader").Rows(0)("InvoiceNumber"))
        gestor.Add("@FechaFactura", ds.Tables("InvoiceIssueData").Rows(0)("IssueDate"), SqlDbType.SmallDateTime)
        ' The concept text is the invoice number, then a space, then the issue date as text.
        gestor.Add("@Concepto", CStr(ds.Tables("InvoiceHeader").Rows(0)("InvoiceNumber")) & " " & CStr(ds.Tables("InvoiceIssueData").Rows(0)("IssueDate")))
        gestor.Add("@IdSociedad", DBNull.Value)
        gestor.Add("@IdTipoDocumentoSociedad", DBNull.Value)
        ' The tax number is split back into country code plus document. For example "ESA1" gives
        ' "A1" here and "ES" as the two-letter country below, which reverses the concatenation
        ' done on export.
        gestor.Add("@DocumentoSociedad", CType(ds.Tables("TaxIdentification").Rows(0)("TaxIdentificationNumber"), String).Substring(2))
        ' Row 0 of each party table is taken as the seller and row 1 as the buyer, following the
        ' order in which the two parties appear in the file.
        gestor.Add("@RazonSocialSociedad", ds.Tables("LegalEntity").Rows(0)("CorporateName"))
        gestor.Add("@NombreComercialSociedad", ds.Tables("LegalEntity").Rows(0)("TradeName"))
        ' Addresses are read only from the AddressInSpain table, and names only from LegalEntity,
        ' so both parties are expected to be legal entities with Spanish addresses.
        gestor.Add("@DireccionSociedad", ds.Tables("AddressInSpain").Rows(0)("Address"))
        gestor.Add("@CodigoPostalSociedad", ds.Tables("AddressInSpain").Rows(0)("PostCode"))
        gestor.Add("@PoblacionSociedad", ds.Tables("AddressInSpain").Rows(0)("Town"))
        gestor.Add("@ProvinciaSociedad", ds.Tables("AddressInSpain").Rows(0)("Province"))
        gestor.Add("@PaisSociedadISO2", CType(ds.Tables("TaxIdentification").Rows(0)("TaxIdentificationNumber"), String).Substring(0, 2)) 'obtnemos del país (campo taxidentificationnumer)
        gestor.Add("@PaisSociedadISO3", ds.Tables("AddressInSpain").Rows(0)("CountryCode"))
        gestor.Add("@IdCliente", DBNull.Value)
        gestor.Add("@IdTipoDocumentoCliente", DBNull.Value)
        ' Row 1 of the tax identification table is the buyer, split into document and country code
        ' the same way as the seller.
        gestor.Add("@DocumentoCliente", CType(ds.Tables("TaxIdentification").Rows(1)("TaxIdentificationNumber"), String).Substring(2))
        gestor.Add("@RazonSocialCliente", ds.Tables("LegalEntity").Rows(1)("CorporateName"))
        gestor.Add("@NombreComercialCliente", ds.Tables("LegalEntity").Rows(1)("TradeName"))
        gestor.Add("@DireccionCliente", ds.Tables("AddressInSpain").Rows(1)("Address"))
        gestor.Add("@CodigoPostalCliente", ds.Tables("AddressInSpain").Rows(1)("PostCode"))
        gestor.Add("@PoblacionCliente", ds.Tables("AddressInSpain").Rows(1)("Town"))
        gestor.Add("@ProvinciaCliente", ds.Tables("AddressInSpain").Rows(1)("Province"))
        gestor.Add("@PaisClienteISO2", CType(ds.Tables("TaxIdentification").Rows(1)("TaxIdentificationNumber"), String).Substring(0, 2)) 'obtnemos del país (campo taxidentificationnumer)
        gestor.Add("@PaisClienteISO3", ds.Tables("AddressInSpain").Rows(1)("CountryCode"))
        ' The taxable base comes from TotalGrossAmount, and the grand total with withholding comes
        ' from TotalOutstandingAmount.
        gestor.Add("@BaseImponible", ds.Tables("InvoiceTotals").Rows(0)("TotalGrossAmount"))
        ' The total with VAT and surcharge but before withholding is not read from the file and is
        ' sent as DBNull.
        gestor.Add("@TotalConIvaYRecargo", DBNull.Value)
        gestor.Add("@TotalConIvaYRecargoYRetencion", ds.Tables("InvoiceTotals").Rows(0)("TotalOutstandingAmount"))
        gestor.Add("@TotalIVAYRecargo", ds.Tables("InvoiceTotals").Rows(0)("TotalTaxOutputs"))
        gestor.Add("@TotalRetencion", ds.Tables("InvoiceTotals").Rows(0)("TotalTaxesWithheld"))

        Recursos.Comun.Datos.Execute("up_FacturasProveedores_Insert_Facturae", gestor)

        ' After Execute, the output parameter holds the id assigned by the procedure, which is
        ' handed back to the caller and reused for every line.
        gestorDocumentos.Id = CInt(gestor.Item("@IdFacturaProveedor").Value)

        ' One insert is made per InvoiceLine row, in file order.
        For Each fila As DataRow In ds.Tables("InvoiceLine").Rows
            ' A new parameter set is created for each line so that values, and in particular the
            ' optional tax rates, never carry over from the previous line.
            Dim gestor2 As New Recursos.Comun.Datos.GestorParametros
            gestor2.Add("@IdFacturaProveedorLinea", 0, ParameterDirection.InputOutput)
            ' Links every line to the header row that was just inserted.
            gestor2.Add("@IdFacturaProveedor", gestor.Item("@IdFacturaProveedor").Value)
            gestor2.Add("@Concepto", fila("ItemDescription"))
            gestor2.Add("@Cantidad", fila("Quantity"))
            gestor2.Add("@Precio", fila("UnitPriceWithoutTax"))
            gestor2.Add("@Importe", fila("TotalCost"))
            ' This finds the line's TaxesOutputs row through InvoiceLine_Id, then the Tax row
            ' under it through TaxesOutputs_Id, and takes only the first rate found. If nothing
            ' matches, @PorcentajeIVAYRecargo is not added at all rather than sent as null. Null
            ' line ids are compared as 0; a Tax row without the group's id matches no group.
            For Each filaTaxesOutputs As DataRow In ds.Tables("TaxesOutputs").Rows
                If CInt(IsNullOrNothing(filaTaxesOutputs("InvoiceLine_Id"), 0)) = CInt(IsNullOrNothing(fila("InvoiceLine_Id"), 0)) Then
                    For Each filaTax As DataRow In ds.Tables("Tax").Rows
                        If CInt(IsNullOrNothing(filaTaxesOutputs("TaxesOutputs_Id"), 0)) = CInt(IsNullOrNothing(filaTax("TaxesOutputs_Id"), -1)) Then
                            gestor2.Add("@PorcentajeIVAYRecargo", filaTax("TaxRate"))
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            ' Withheld taxes are looked up the same way as output taxes, but through the
            ' TaxesWithheld_Id link, and fill @PorcentajeRetencion; if nothing matches, that
            ' parameter is left out.
            For Each filaTaxesWithheld As DataRow In ds.Tables("TaxesWithheld").Rows
                If CInt(IsNullOrNothing(filaTaxesWithheld("InvoiceLine_Id"), 0)) = CInt(IsNullOrNothing(fila("InvoiceLine_Id"), 0)) Then
                    For Each filaTax As DataRow In ds.Tables("Tax").Rows
                        If CInt(IsNullOrNothing(filaTaxesWithheld("TaxesWithheld_Id"), 0)) = CInt(IsNullOrNothing(filaTax("TaxesWithheld_Id"), -1)) Then
                            gestor2.Add("@PorcentajeRetencion", filaTax("TaxRate"))
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            ' Line tax amounts and line totals are sent as DBNull rather than read from the file.
            gestor2.Add("@IVAYRecargo", DBNull.Value)
            gestor2.Add("@Retencion", DBNull.Value)
            gestor2.Add("@ImporteConIVAYRecargo", DBNull.Value)
            gestor2.Add("@ImporteConIVAYRecargoYRetencion", DBNull.Value)

            Recursos.Comun.Datos.Execute("up_FacturasProveedoresLineas_Insert_Facturae", gestor2)
        Next
    End Sub

    'Exportar un curriculum con listado
    Public Shared Sub ExportarCurriculum(ByRef gestorDocumentos As Comun.Impresiones.GestorDocumentos, idCurriculum As Integer)
        'documento curriculum
        Dim gestorWord As New Comun.Office.GestorWord
        ' Fills a Word template with one curriculum: single values through TextosSustituir and
        ' repeating lists through Tablas, and then MuestraWord is called. Any exception is logged
        ' and not raised to the caller.
        Try
            ' The template path is the one the caller placed in gestorDocumentos.Ruta.
            gestorWord.RutaWord = gestorDocumentos.Ruta

            ' Five result sets are read by position: 0 holds the personal data row, and 1 to 4
            ' hold the academic training, work experience, language and subject lists.
            Dim ds As DataSet = Comun.Datos.SelectDataSet("up_Curriculums_Select_Exportar", _
                                                          "@IdCurriculum", idCurriculum)
            Dim dt As DataTable = ds.Tables(0)
            ' With no personal row, no personal values are registered, but the four lists below
            ' are still added.
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    ' Each pair is the data value followed by the marker text, in the form xNamex,
                    ' that stands for it in the template.
                    gestorWord.TextosSustituir.Add(.Item("Nombre"), "xNombrex")
                    gestorWord.TextosSustituir.Add(.Item("PrimerApellido"), "xPrimerApellidox")
                    gestorWord.TextosSustituir.Add(.Item("SegundoApellido"), "xSegundoApellidox")
                    gestorWord.TextosSustituir.Add(.Item("FechaNacimiento"), "xFechaNacimientox")
                    gestorWord.TextosSustituir.Add(.Item("TipoSexo"), "xTipoSexox")
                    gestorWord.TextosSustituir.Add(.Item("Nuss"), "xNUSSx")
                    gestorWord.TextosSustituir.Add(.Item("TipoDocumento"), "xTipoDocumentox")
                    gestorWord.TextosSustituir.Add(.Item("Documento"), "xDocumentox")
                    gestorWord.TextosSustituir.Add(.Item("Pais"), "xPaisx")
                    gestorWord.TextosSustituir.Add(.Item("Provincia"), "xProvinciax")
                    gestorWord.TextosSustituir.Add(.Item("Poblacion"), "xPoblacionx")
                    gestorWord.TextosSustituir.Add(.Item("Direccion"), "xDireccionx")
                    gestorWord.TextosSustituir.Add(.Item("CodigoPostal"), "xCodigoPostalx")
                    gestorWord.TextosSustituir.Add(.Item("Nacionalidades"), "xNacionalidadesx")
                    gestorWord.TextosSustituir.Add(.Item("TelefonoFijo"), "xTelefonoFijox")
                    gestorWord.TextosSustituir.Add(.Item("TelefonoMovil"), "xTelefonoMovilx")
                    gestorWord.TextosSustituir.Add(.Item("Fax"), "xFaxx")
                    gestorWord.TextosSustituir.Add(.Item("Email"), "xEmailx")
                    gestorWord.TextosSustituir.Add(.Item("FormacionExtraAcademica"), "xFormacionExtraAcademicax")
                    gestorWord.TextosSustituir.Add(.Item("TipoSituacionLaboral"), "xTipoSituacionLaboralx")
                    gestorWord.TextosSustituir.Add(.Item("PermisosConduccion"), "xPermisosConduccionx")
                    gestorWord.TextosSustituir.Add(.Item("VehiculoPropioTexto"), "xVehiculoPropiox")
                    gestorWord.TextosSustituir.Add(.Item("DisponibilidadViajarTexto"), "xDisponibilidadViajarx")
                    gestorWord.TextosSustituir.Add(.Item("ZonasPreferencia"), "xZonasPreferenciax")
                    gestorWord.TextosSustituir.Add(.Item("ExperienciaDocenteTexto"), "xExperienciaDocentex")
                    gestorWord.TextosSustituir.Add(.Item("CursosCapacitadoImpartir"), "xCursosCapacitadoImpartirx")
                    gestorWord.TextosSustituir.Add(.Item("FormacionDidacticoMetodologicaTexto"), "xFormacionDidacticaMetodologicax")
                    gestorWord.TextosSustituir.Add(.Item("ImparticionCursosFormacionProfesionalOcupacionalTexto"), "xImparticionCursosFormacionProfesionalOcupacionalx")
                    gestorWord.TextosSustituir.Add(.Item("ImparticionCursosFormacionContinuaTexto"), "xImparticionCursosFormacionContinuax")
                    gestorWord.TextosSustituir.Add(.Item("ImparticionCursosPostGradoTexto"), "xImparticionCursosPostGradox")
                    gestorWord.TextosSustituir.Add(.Item("TipoNivelConocimientosInformatica"), "xTipoNivelConocimientosInformaticax")
                    gestorWord.TextosSustituir.Add(.Item("FormacionDidacticaAcreditadaTexto"), "xFormacionDidacticaAcreditadax")
                    gestorWord.TextosSustituir.Add(.Item("TipoNivelConocimientosAulasVirtuales"), "xTipoNivelConocimientosAulasVirtualesx")
                    gestorWord.TextosSustituir.Add(.Item("TipoNivelExperienciaTutoriasFormacionDistancia"), "xTipoNivelExperienciaTutoriasFormacionDistanciax")
                    gestorWord.TextosSustituir.Add(.Item("ConocimientosAulasVirtualesFormacionTexto"), "xConocimientosAulasVirtualesFormacionx")
                    gestorWord.TextosSustituir.Add(.Item("TipoNivelExperienciaProfesionalMateria"), "xTipoNivelExperienciaProfesionalMateriax")
                    gestorWord.TextosSustituir.Add(.Item("TituladoAreaTexto"), "xTituladoAreax")
                End With
            End If

            ' The number passed as the second argument matches the position of the result set that
            ' supplies the rows.
            dt = ds.Tables(1)
            gestorWord.Tablas.Add("FormacionAcademica", 1, dt, 2, False)
            ' Each key from 1 to 6 is paired with the data column whose value goes into that
            ' position of the table.
            gestorWord.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(1, "TipoEstudios")
            gestorWord.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(2, "Titulacion")
            gestorWord.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(3, "OtraTitulacion")
            gestorWord.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(4, "Centro")
            gestorWord.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(5, "FechaInicio")
            gestorWord.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(6, "FechaFin")

            dt = ds.Tables(2)
            gestorWord.Tablas.Add("ExperienciasProfesionales", 2, dt, 2, False)
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(1, "Empresa")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(2, "SectorEmpresa")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(3, "FechaInicio")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(4, "FechaFin")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(5, "Puesto")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(6, "DescripcionPuesto")

            dt = ds.Tables(3)
            gestorWord.Tablas.Add("Idiomas", 3, dt, 2, False)
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(1, "Idioma")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(2, "TipoNivelIdiomaLectura")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(3, "TipoNivelIdiomaEscritura")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(4, "TipoNivelIdiomaConversacion")

            dt = ds.Tables(4)
            gestorWord.Tablas.Add("Materias", 4, dt, 2, False)
            gestorWord.Tablas("Materias").RelacionIndiceColumna.Add(1, "Materia")
            gestorWord.Tablas("Materias").RelacionIndiceColumna.Add(2, "TipoNivelMateria")
            gestorWord.Tablas("Materias").RelacionIndiceColumna.Add(3, "TitulacionTexto")
            gestorWord.Tablas("Materias").RelacionIndiceColumna.Add(4, "ExperienciaProfesionalTexto")
            gestorWord.Tablas("Materias").RelacionIndiceColumna.Add(5, "ExperienciaDocenteTexto")
            gestorWord.Tablas("Materias").RelacionIndiceColumna.Add(6, "ExperienciaTeleformacionTexto")

            ' Called only after every value and table has been registered, since it works on
            ' everything collected so far.
            gestorWord.MuestraWord()

        Catch ex As Exception
            ' Errors from data access or from Word are logged and swallowed, so the caller gets no
            ' exception and no result.
            Comun.ControlErrores.LogModulo(ex)
        Finally
            ' Collecting and waiting for finalizers both before and after the release lets COM
            ' wrappers made by temporaries be finalized, so no stray reference keeps the Office
            ' process alive.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' The wrapper is released only if it really is a COM object, because
            ' FinalReleaseComObject accepts nothing else.
            If Not gestorWord Is Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(gestorWord) Then
                Runtime.InteropServices.Marshal.FinalReleaseComObject(gestorWord)
                gestorWord = Nothing
            End If
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    'Exportar un curriculum solo datos
    Public Shared Sub ExportarCurriculumTelrivel(ByRef gestorDocumentos As Comun.Impresiones.GestorDocumentos, idCurriculum As Integer)
        'documento curriculum
        Dim gestorWord As New Comun.Office.GestorWord
        ' Same flow as ExportarCurriculum, but it uses a fixed template on a shared path and
        ' fifteen result sets.
        Try
            gestorWord.RutaWord = "\\servidor-ficheros.example\proyectos informatica\Normalizacion\Modulo general\General\bin\Release\Listados\PlantillaCurriculumTelrivel.doc"
            ' The same procedure as ExportarCurriculum, read here as fifteen result sets: 0 holds
            ' the personal row, 1 to 13 hold lists, and 14 holds extra single values.
            Dim ds As DataSet = Comun.Datos.SelectDataSet("up_Curriculums_Select_Exportar", _
                                                          "@IdCurriculum", idCurriculum)
            Dim dt As DataTable = ds.Tables(0)
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    gestorWord.TextosSustituir.Add(.Item("Nombre"), "xNombrex")
                    gestorWord.TextosSustituir.Add(.Item("PrimerApellido"), "xPrimerApellidox")
                    gestorWord.TextosSustituir.Add(.Item("SegundoApellido"), "xSegundoApellidox")
                    gestorWord.TextosSustituir.Add(.Item("FechaNacimiento"), "xFechaNacimientox")
                    gestorWord.TextosSustituir.Add(.Item("TipoSexo"), "xTipoSexox")
                    gestorWord.TextosSustituir.Add(.Item("Nuss"), "xNUSSx")
                    gestorWord.TextosSustituir.Add(.Item("TipoDocumento"), "xTipoDocumentox")
                    gestorWord.TextosSustituir.Add(.Item("Documento"), "xDocumentox")
                    gestorWord.TextosSustituir.Add(.Item("Pais"), "xPaisx")
                    gestorWord.TextosSustituir.Add(.Item("Provincia"), "xProvinciax")
                    gestorWord.TextosSustituir.Add(.Item("Poblacion"), "xPoblacionx")
                    gestorWord.TextosSustituir.Add(.Item("Direccion"), "xDireccionx")
                    gestorWord.TextosSustituir.Add(.Item("CodigoPostal"), "xCodigoPostalx")
                    gestorWord.TextosSustituir.Add(.Item("TelefonoFijo"), "xTelefonoFijox")
                    gestorWord.TextosSustituir.Add(.Item("TelefonoMovil"), "xTelefonoMovilx")
                    gestorWord.TextosSustituir.Add(.Item("Email"), "xEmailx")
                    ' The Fecha column is registered against the xFechax marker and is included
                    ' only in this variant.
                    gestorWord.TextosSustituir.Add(.Item("Fecha"), "xFechax")
                End With
            End If

            ' Each list is added with its result-set position as the second argument, running from
            ' 1 to 13 in the same order as the sets.
            dt = ds.Tables(1)
            gestorWord.Tablas.Add("Estudios", 1, dt, 2, False)
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(1, "TipoEstudios")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(2, "Titulacion")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(3, "OtraTitulacion")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(4, "Centro")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(5, "FechaInicio")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(6, "FechaFin")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(7, "Estado")

            dt = ds.Tables(2)
            gestorWord.Tablas.Add("FormacionComplementaria", 2, dt, 2, False)
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(1, "NombreCurso")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(2, "Centro")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(3, "Horas")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(4, "AñoFin")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(5, "AreaFormativa")

            dt = ds.Tables(3)
            gestorWord.Tablas.Add("ExperienciasProfesionales", 3, dt, 2, False)
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(1, "NombrePuesto")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(2, "TareasRealizadas")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(3, "Empresa")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(4, "FechaDesde")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(5, "FechaHasta")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(6, "Puesto")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(7, "Provincia")

            dt = ds.Tables(4)
            gestorWord.Tablas.Add("Idiomas", 4, dt, 2, False)
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(1, "Idioma")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(2, "TipoNivelIdiomaLectura")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(3, "TipoNivelIdiomaEscritura")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(4, "TipoNivelIdiomaConversacion")

            dt = ds.Tables(5)
            gestorWord.Tablas.Add("Informatica", 5, dt, 2, False)
            gestorWord.Tablas("Informatica").RelacionIndiceColumna.Add(1, "Familia")
            gestorWord.Tablas("Informatica").RelacionIndiceColumna.Add(2, "Programa")
            gestorWord.Tablas("Informatica").RelacionIndiceColumna.Add(3, "Nivel")

            dt = ds.Tables(6)
            gestorWord.Tablas.Add("Certificados", 6, dt, 2, False)
            gestorWord.Tablas("Certificados").RelacionIndiceColumna.Add(1, "Nombre")
            gestorWord.Tablas("Certificados").RelacionIndiceColumna.Add(2, "Centro")
            gestorWord.Tablas("Certificados").RelacionIndiceColumna.Add(3, "AñoFin")

            dt = ds.Tables(7)
            gestorWord.Tablas.Add("CarnetsProfesionales", 7, dt, 2, False)
            gestorWord.Tablas("CarnetsProfesionales").RelacionIndiceColumna.Add(1, "Carnet")
            gestorWord.Tablas("CarnetsProfesionales").RelacionIndiceColumna.Add(2, "Centro")
            gestorWord.Tablas("CarnetsProfesionales").RelacionIndiceColumna.Add(3, "AñoFin")

            dt = ds.Tables(8)
            gestorWord.Tablas.Add("InteresesFormativos", 8, dt, 2, False)
            gestorWord.Tablas("InteresesFormativos").RelacionIndiceColumna.Add(1, "Nombre")
            gestorWord.Tablas("InteresesFormativos").RelacionIndiceColumna.Add(2, "Area")

            dt = ds.Tables(9)
            gestorWord.Tablas.Add("DisponibilidadGeografica", 9, dt, 2, False)
            gestorWord.Tablas("DisponibilidadGeografica").RelacionIndiceColumna.Add(1, "Provincia")

            dt = ds.Tables(10)
            gestorWord.Tablas.Add("PermisoConducir", 10, dt, 2, False)
            gestorWord.Tablas("PermisoConducir").RelacionIndiceColumna.Add(1, "Permiso")

            dt = ds.Tables(11)
            gestorWord.Tablas.Add("Vehiculo", 11, dt, 2, False)
            gestorWord.Tablas("Vehiculo").RelacionIndiceColumna.Add(1, "Vehiculo")
            gestorWord.Tablas("Vehiculo").RelacionIndiceColumna.Add(2, "TipoVehiculo")

            dt = ds.Tables(12)
            gestorWord.Tablas.Add("Nacionalidad", 12, dt, 2, False)
            gestorWord.Tablas("Nacionalidad").RelacionIndiceColumna.Add(1, "Nacionalidad")

            dt = ds.Tables(13)
            gestorWord.Tablas.Add("FuturoEmpleo", 13, dt, 2, False)
            gestorWord.Tablas("FuturoEmpleo").RelacionIndiceColumna.Add(1, "Puesto")

            ' The last result set adds one more single value after all the tables; when it has no
            ' row the xAutonomox marker is not registered.
            dt = ds.Tables(14) 'otros
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    gestorWord.TextosSustituir.Add(.Item("Autonomo"), "xAutonomox")
                End With
            End If

            ' Runs once every value and table above has been registered.
            gestorWord.MuestraWord()

        Catch ex As Exception
            ' Logged and swallowed, as in the other Word exports.
            Comun.ControlErrores.LogModulo(ex)
        Finally
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' Only the reference is cleared here, and the collections around it let the runtime
            ' finalize any wrappers that are no longer reachable.
            If Not gestorWord Is Nothing Then
                gestorWord = Nothing
            End If
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    'Exportar un curriculum europeo
    Public Shared Sub ExportarCurriculumEuropeoTelrivel(ByRef gestorDocumentos As Comun.Impresiones.GestorDocumentos, idCurriculum As Integer)
        'documento curriculum
        Dim gestorWord As New Comun.Office.GestorWord
        ' Builds the European-format curriculum from its own procedure and fixed template, in the
        ' same register-then-show order as the other curriculum exports.
        Try
            gestorWord.RutaWord = "\\servidor-ficheros.example\proyectos informatica\Normalizacion\Modulo general\General\bin\Release\Listados\PlantillaCurriculumTelrivelEuropeo.doc"
            ' Thirteen result sets are read by position: 0 holds the personal row and 1 to 12 hold
            ' lists. Their order differs from the other curriculum procedure, with experience
            ' before education.
            Dim ds As DataSet = Comun.Datos.SelectDataSet("up_CurriculumsEuropeo_Select_Exportar", _
                                                          "@IdCurriculum", idCurriculum)
            ' This variant registers fewer personal markers than the other curriculum exports,
            ' with no sex, document or nationality.
            Dim dt As DataTable = ds.Tables(0) 'Curriculum
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    gestorWord.TextosSustituir.Add(.Item("Nombre"), "xNombrex")
                    gestorWord.TextosSustituir.Add(.Item("PrimerApellido"), "xPrimerApellidox")
                    gestorWord.TextosSustituir.Add(.Item("SegundoApellido"), "xSegundoApellidox")
                    gestorWord.TextosSustituir.Add(.Item("FechaNacimiento"), "xFechaNacimientox")
                    gestorWord.TextosSustituir.Add(.Item("Pais"), "xPaisx")
                    gestorWord.TextosSustituir.Add(.Item("Provincia"), "xProvinciax")
                    gestorWord.TextosSustituir.Add(.Item("Poblacion"), "xPoblacionx")
                    gestorWord.TextosSustituir.Add(.Item("Direccion"), "xDireccionx")
                    gestorWord.TextosSustituir.Add(.Item("CodigoPostal"), "xCodigoPostalx")
                    gestorWord.TextosSustituir.Add(.Item("TelefonoFijo"), "xTelefonoFijox")
                    gestorWord.TextosSustituir.Add(.Item("TelefonoMovil"), "xTelefonoMovilx")
                    gestorWord.TextosSustituir.Add(.Item("Email"), "xEmailx")
                End With
            End If

            ' The column mappings here put dates first in each table, unlike the other layouts.
            dt = ds.Tables(1)
            gestorWord.Tablas.Add("ExperienciasProfesionales", 1, dt, 2, False)
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(1, "FechaDesde")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(2, "FechaHasta")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(3, "Empresa")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(4, "Puesto")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(5, "NombrePuesto")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(6, "TareasRealizadas")
            gestorWord.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(7, "Provincia")

            dt = ds.Tables(2)
            gestorWord.Tablas.Add("Estudios", 2, dt, 2, False)
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(1, "FechaInicio")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(2, "FechaFin")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(3, "Centro")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(4, "TipoEstudios")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(5, "Titulacion")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(6, "OtraTitulacion")
            gestorWord.Tablas("Estudios").RelacionIndiceColumna.Add(7, "Estado")

            dt = ds.Tables(3)
            gestorWord.Tablas.Add("FormacionComplementaria", 3, dt, 2, False)
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(1, "AñoFin")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(2, "NombreCurso")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(3, "Centro")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(4, "Horas")
            gestorWord.Tablas("FormacionComplementaria").RelacionIndiceColumna.Add(5, "AreaFormativa")

            dt = ds.Tables(4)
            gestorWord.Tablas.Add("Idiomas", 4, dt, 2, False)
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(1, "Idioma")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(2, "TipoNivelIdiomaLectura")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(3, "TipoNivelIdiomaEscritura")
            gestorWord.Tablas("Idiomas").RelacionIndiceColumna.Add(4, "TipoNivelIdiomaConversacion")

            dt = ds.Tables(5)
            gestorWord.Tablas.Add("Informatica", 5, dt, 2, False)
            gestorWord.Tablas("Informatica").RelacionIndiceColumna.Add(1, "Familia")
            gestorWord.Tablas("Informatica").RelacionIndiceColumna.Add(2, "Programa")
            gestorWord.Tablas("Informatica").RelacionIndiceColumna.Add(3, "Nivel")

            dt = ds.Tables(6)
            gestorWord.Tablas.Add("Certificados", 6, dt, 2, False)
            gestorWord.Tablas("Certificados").RelacionIndiceColumna.Add(1, "Nombre")
            gestorWord.Tablas("Certificados").RelacionIndiceColumna.Add(2, "Centro")
            gestorWord.Tablas("Certificados").RelacionIndiceColumna.Add(3, "AñoFin")

            dt = ds.Tables(7)
            gestorWord.Tablas.Add("CarnetsProfesionales", 7, dt, 2, False)
            gestorWord.Tablas("CarnetsProfesionales").RelacionIndiceColumna.Add(1, "Carnet")
            gestorWord.Tablas("CarnetsProfesionales").RelacionIndiceColumna.Add(2, "Centro")
            gestorWord.Tablas("CarnetsProfesionales").RelacionIndiceColumna.Add(3, "AñoFin")

            ' The second argument keeps matching the result-set position, from 8 for driving
            ' permits to 12 for nationality.
            dt = ds.Tables(8)
            gestorWord.Tablas.Add("PermisoConducir", 8, dt, 2, False)
            gestorWord.Tablas("PermisoConducir").RelacionIndiceColumna.Add(1, "Permiso")

            dt = ds.Tables(9)
            gestorWord.Tablas.Add("DisponibilidadGeografica", 9, dt, 2, False)
            gestorWord.Tablas("DisponibilidadGeografica").RelacionIndiceColumna.Add(1, "Provincia")

            dt = ds.Tables(10)
            gestorWord.Tablas.Add("Vehiculo", 10, dt, 2, False)
            gestorWord.Tablas("Vehiculo").RelacionIndiceColumna.Add(1, "TipoVehiculo")

            dt = ds.Tables(11)
            gestorWord.Tablas.Add("InteresesFormativos", 11, dt, 2, False)
            gestorWord.Tablas("InteresesFormativos").RelacionIndiceColumna.Add(1, "Nombre")
            gestorWord.Tablas("InteresesFormativos").RelacionIndiceColumna.Add(2, "Area")

            dt = ds.Tables(12)
            gestorWord.Tablas.Add("Nacionalidad", 12, dt, 2, False)
            gestorWord.Tablas("Nacionalidad").RelacionIndiceColumna.Add(1, "Nacionalidad")


            ' Called only after every value and table has been registered.
            gestorWord.MuestraWord()

        Catch ex As Exception
            Comun.ControlErrores.LogModulo(ex)
        Finally
            ' Same cleanup as the other Word exports: collect, clear the reference, and collect
            ' again.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If Not gestorWord Is Nothing Then
                gestorWord = Nothing
            End If
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the certificate template for one user with the person's names, document, registration
    ''' date and the current day, month and year, and then shows the document.
    ''' </summary>
    Public Shared Sub CertificadoAgencia(ByRef gestorDocumentos As Comun.Impresiones.GestorDocumentos, IdUsuario As Integer)
        Dim gestorWord As New Comun.Office.GestorWord
        Try
            ' The template is fixed and does not come from gestorDocumentos.
            gestorWord.RutaWord = "\\servidor-ficheros.example\proyectos informatica\Normalizacion\Módulos estándar\General\Release\Listados\PlantillaCertificadoAgencia.doc"
            ' Only the first row of the user query is used; when there is none, no markers are
            ' registered and MuestraWord still runs.
            Dim ds As DataSet = Comun.Datos.SelectDataSet("up_ag_Usuarios_Select", _
                                                          "@IdUsuario", IdUsuario)
            Dim dt As DataTable = ds.Tables(0)
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    gestorWord.TextosSustituir.Add(.Item("Nombre"), "xNombrex")
                    gestorWord.TextosSustituir.Add(.Item("PrimerApellido"), "xPrimerApellidox")
                    gestorWord.TextosSustituir.Add(.Item("SegundoApellido"), "xSegundoApellidox")
                    gestorWord.TextosSustituir.Add(.Item("Documento"), "xDocumentox")
                    ' The registration date column fills the xFechax marker, while today's date is
                    ' split into the three markers below.
                    gestorWord.TextosSustituir.Add(.Item("FechaAlta"), "xFechax")
                    ' Day, month and year are converted to text without padding, so day 5 gives
                    ' "5" and not "05", and the month is a number, not a name.
                    gestorWord.TextosSustituir.Add(CStr(Now.Day), "xDiax")
                    gestorWord.TextosSustituir.Add(CStr(Now.Month), "xMesx")
                    gestorWord.TextosSustituir.Add(CStr(Now.Year), "xAñox")
                End With
            End If

            ' Called after the markers are registered, even when the user was not found.
            gestorWord.MuestraWord()

        Catch ex As Exception
            Comun.ControlErrores.LogModulo(ex)
        Finally
            ' Cleanup runs whether or not showing the document failed, and ends by collecting
            ' again.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If Not gestorWord Is Nothing Then
                gestorWord = Nothing
            End If
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try

    End Sub

    'Tenemos que extraer los nombres*la dirección*(codigo postal e ) de un envío, para imprimirlos
    Public Shared Sub ExcelMailBoxes(ByVal CadenaIdsContratoFormacionOrdenEnvioMaterial As String)
        ' Late binding through Object lets the calls below resolve at run time against the Excel
        ' automation object. The workbook is created before the Try block.
        Dim Aplicacion As Object = CreateObject("Excel.Application")
        Aplicacion.Workbooks.Add()
        ' Worksheets(1) is the first sheet of the workbook that has just been added, and every
        ' value is written to it.
        Dim Libro As Object = Aplicacion.Worksheets(1)
        ' Each row of data goes on one sheet row starting at 1, and its values fill columns 3 to
        ' 10.
        Dim Fila As Integer = 1
        Dim Columna As Integer = 3
        Dim dt As DataTable = Nothing
        ' The fill colour is recomputed on each row to the same RGB value, so every written cell
        ' shares one colour.
        Dim Color As Integer = 0
        Try
            ' With an empty id string no query runs, dt stays Nothing, and the sheet is shown
            ' empty.
            If CadenaIdsContratoFormacionOrdenEnvioMaterial <> String.Empty Then
                dt = Comun.Datos.Select("up_cf_EnviosManuales_Select_ExcelMailBoxes", "@CadenaIdsContratoFormacionOrdenEnvioMaterial", CadenaIdsContratoFormacionOrdenEnvioMaterial)
            End If
            ' Each data row writes eight cells with the same formatting: value, fill, alignment,
            ' font size 9 and border.
            If dt IsNot Nothing Then
                For Each dr As DataRow In dt.Rows
                    'Escribimos el telefono en el campo / columna 3
                    Color = RGB(240, 100, 70)
                    ' Column 3 holds the phone number; each block then steps Columna to the next
                    ' cell.
                    With Libro.cells(Fila, Columna)
                        .value = dr("Telefono")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With
                    Columna = Columna + 1
                    'Escribimos el NombreEnvio en el campo / columna 4
                    With Libro.cells(Fila, Columna)
                        .value = dr("NombreEnvio")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With
                    Columna = Columna + 1
                    'Escribimos el NombreAlumno en el campo / columna 5
                    With Libro.cells(Fila, Columna)
                        .value = dr("Alumno")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With
                    Columna = Columna + 1
                    'Escribimos la Dirección en el campo / columna 6
                    With Libro.cells(Fila, Columna)
                        .value = dr("DireccionEnvio")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With
                    Columna = Columna + 1
                    ' Column 7 joins post code and town with one space, each null becoming an
                    ' empty string. For example "P1" and "T1" give "P1 T1", and two nulls give "
                    ' ".
                    With Libro.cells(Fila, Columna)
                        .value = IsNullOrNothing(dr("CodigoPostalEnvio"), "") + " " + IsNullOrNothing(dr("PoblacionEnvio"), "")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With

                    Columna = Columna + 1
                    With Libro.cells(Fila, Columna)
                        .value = dr("OcupacionProfesional")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With

                    Columna = Columna + 1
                    With Libro.cells(Fila, Columna)
                        .value = dr("ObservacionesEntrega")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With

                    Columna = Columna + 1
                    With Libro.cells(Fila, Columna)
                        .value = dr("TipoServicioCambioTexto")
                        .Interior.color = Color
                        .HorizontalAlignment = -4108
                        .Font.Size = 9
                        .Borders.LineStyle = 1
                    End With

                    ' Moves to the next sheet row and back to column 3 before the next data row.
                    Fila = Fila + 1
                    Columna = 3
                Next
            End If

            ' The workbook is left open and visible for the user; the application is not closed
            ' here.
            Aplicacion.Visible = True

        Catch ex As Exception
            ' Unlike the Word routines, this call passes True as a second argument to LogModulo.
            Comun.ControlErrores.LogModulo(ex, True)
        Finally
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' Clearing both references and collecting again drops this code's hold on the Excel
            ' objects, while the visible application stays open.
            Libro = Nothing
            Aplicacion = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    ''' <summary>
    ''' Exporta los documentos del formacion de commodity para enviárselo al alumno
    ''' </summary>
    ''' <param name="argumentos"></param>
    ''' <remarks></remarks>
    Public Shared Sub CartaEnvioFichaAlumno(ByVal argumentos As Recursos.ImpresionInformes2.ArgumentosFuncionExterna)
        ' Fills the student data markers in the Word document at argumentos.Ruta and closes Word;
        ' only the first record in ListaRegistros is used.
        Dim VarWord As Object = Nothing
        Dim Worddoc As Object = Nothing
        Dim dt As DataTable
        Dim IdContratoFormacionOrdenEnvioMaterial As Integer = 0
        Dim IdEnvioManuales As Integer = 0
        Try
            ' Which query runs depends on the first record's columns. A record without
            ' IdContratoFormacionOrdenEnvioMaterial is treated as a manual shipment and looked up
            ' by IdEnvioManuales. Otherwise the contract-order shipment is looked up by that
            ' column.
            If argumentos.ListaRegistros.Count > 0 AndAlso argumentos.ListaRegistros(0) IsNot Nothing AndAlso _
                Not (argumentos.ListaRegistros(0).Table.Columns.Contains("IdContratoFormacionOrdenEnvioMaterial")) Then
                ' A null id becomes 0 through IsNullOrNothing before the query runs.
                IdEnvioManuales = IsNullOrNothing(argumentos.ListaRegistros(0)("IdEnvioManuales"), 0)
                dt = Comun.Datos.Select("up_cf_EnviosManuales_Select", "@IdEnvioManuales", IdEnvioManuales)
            Else
                ' This branch also runs when the list is empty or its first record is Nothing, and
                ' it then reads item 0 of the list.
                IdContratoFormacionOrdenEnvioMaterial = IsNullOrNothing(argumentos.ListaRegistros(0)("IdContratoFormacionOrdenEnvioMaterial"), 0)
                dt = Comun.Datos.Select("up_cf_ContratosFormacionOrdenEnvioMateriales_Select", "@IdContratoFormacionOrdenEnvioMaterial", IdContratoFormacionOrdenEnvioMaterial)
            End If
            ' Word is started only after the data query, so a failed query never leaves a Word
            ' instance behind.
            VarWord = CreateObject("Word.Application")
            ' The document reference is kept so it can be released on its own in Finally.
            Worddoc = VarWord.Documents.Open(argumentos.Ruta)


            ' With no row found, the document is opened and closed without any marker being
            ' replaced.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' Each marker needs its own Find setup followed by its own Execute call, because
                ' Find holds one search text and one replacement at a time.
                With VarWord.Selection.Find

                    'Nif
                    .Text = "xNifAlumnox"
                    ' The replacement is the raw column value for the first row, with no null
                    ' handling.
                    .Replacement.Text = dt.Rows(0)("NifAlumno")
                    .Forward = True
                    .Wrap = 1
                End With
                ' The replace argument is passed by name to the late-bound Execute call; the same
                ' call is repeated for each marker below.
                VarWord.Selection.Find.Execute(Replace:=2)

                'Rellenamos el NombreAlumno----------------------------------------------------------------
                With VarWord.Selection.Find
                    .Text = "xNombreAlumnox"
                    .Replacement.Text = dt.Rows(0)("NombreAlumno")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)

                'Rellenamos el PrimerApellidoAlumno--------------------------------------------------------
                With VarWord.Selection.Find
                    .Text = "xPrimerApellidoAlumnox"
                    .Replacement.Text = dt.Rows(0)("PrimerApellidoAlumno")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)

                'Rellenamos el SegundoApellidoAlumno-------------------------------------------------------
                With VarWord.Selection.Find
                    .Text = "xSegundoApellidoAlumnox"
                    .Replacement.Text = dt.Rows(0)("SegundoApellidoAlumno")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)

                'Rellenamos el Telefono Fijo---------------------------------------------------
                With VarWord.Selection.Find
                    .Text = "xTelefonoFijoAlumnox"
                    .Replacement.Text = dt.Rows(0)("TelefonoFijoAlumno")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)

                'Rellenamos el Telefono Movil----------------------------------------------------
                With VarWord.Selection.Find
                    .Text = "xTelefonoMovilAlumnox"
                    .Replacement.Text = dt.Rows(0)("TelefonoMovilAlumno")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)

                'Rellenamos el Email----------------------------------------------------
                With VarWord.Selection.Find
                    .Text = "xEmailAlumnox"
                    .Replacement.Text = dt.Rows(0)("EmailAlumno")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)

            End If

            ' Moves the selection before Word quits.
            VarWord.Selection.GoTo(What:=1, Count:=1)
            ' Quit gets True as its save-changes argument, so the replaced text is saved to the
            ' opened file.
            VarWord.Quit(True)
        Catch ex As Exception
            ' Any failure, including one in Word, is logged and not raised to the caller.
            Comun.ControlErrores.LogModulo(ex)
        Finally
            ' The document is released before the application, and each release happens only if
            ' the reference is a COM object.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If Worddoc IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(Worddoc) Then
                Runtime.InteropServices.Marshal.FinalReleaseComObject(Worddoc)
                Worddoc = Nothing
            End If
            If VarWord IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(VarWord) Then
                Runtime.InteropServices.Marshal.FinalReleaseComObject(VarWord)
                VarWord = Nothing
            End If
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try

    End Sub


    ''' <summary>
    ''' Exporta el documento de material Didáctico para enviarselo al Tutor
    ''' </summary>
    ''' <param name="argumentos"></param>
    ''' <remarks></remarks>
    Public Shared Sub CartaEnvioMaterialDidactico(ByVal argumentos As Recursos.ImpresionInformes2.ArgumentosFuncionExterna)
        ' Same flow as CartaEnvioFichaAlumno, but it fills only the full student name and the
        ' professional occupation.
        Dim VarWord As Object = Nothing
        Dim Worddoc As Object = Nothing
        Dim dt As DataTable
        Dim IdContratoFormacionOrdenEnvioMaterial As Integer = 0
        Dim IdEnvioManuales As Integer = 0
        Try
            ' Chooses between the manual-shipment query and the contract-order query by the first
            ' record's columns, as in CartaEnvioFichaAlumno.
            If argumentos.ListaRegistros.Count > 0 AndAlso argumentos.ListaRegistros(0) IsNot Nothing AndAlso _
               Not (argumentos.ListaRegistros(0).Table.Columns.Contains("IdContratoFormacionOrdenEnvioMaterial")) Then
                IdEnvioManuales = IsNullOrNothing(argumentos.ListaRegistros(0)("IdEnvioManuales"), 0)
                dt = Comun.Datos.Select("up_cf_EnviosManuales_Select", "@IdEnvioManuales", IdEnvioManuales)
            Else
                IdContratoFormacionOrdenEnvioMaterial = IsNullOrNothing(argumentos.ListaRegistros(0)("IdContratoFormacionOrdenEnvioMaterial"), 0)
                dt = Comun.Datos.Select("up_cf_ContratosFormacionOrdenEnvioMateriales_Select", "@IdContratoFormacionOrdenEnvioMaterial", IdContratoFormacionOrdenEnvioMaterial)
            End If
            ' Word is opened only after the data has been fetched.
            VarWord = CreateObject("Word.Application")
            Worddoc = VarWord.Documents.Open(argumentos.Ruta)


            ' Without a row, the markers stay in the document unchanged.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                '-- 'Rellenamos el NOMBRE DEL ALUMNO
                With VarWord.Selection.Find
                    ' The full name comes from the Alumno column, not from separate name parts.
                    .Text = "xNombreAlumnoCompletox"
                    .Replacement.Text = dt.Rows(0)("Alumno")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)

                '-- 'Rellenamos el SECTOR PROFESIONAL DEL ALUMNO
                With VarWord.Selection.Find
                    ' Same pattern as above: set up Find, then Execute it, for this single marker.
                    .Text = "xOcupacionProfesionalx"
                    .Replacement.Text = dt.Rows(0)("OcupacionProfesional")
                    .Forward = True
                    .Wrap = 1
                End With
                VarWord.Selection.Find.Execute(Replace:=2)
            End If

            ' The same closing steps as CartaEnvioFichaAlumno: move the selection, then quit with
            ' True as the save-changes argument.
            VarWord.Selection.GoTo(What:=1, Count:=1)
            VarWord.Quit(True)
        Catch ex As Exception
            Comun.ControlErrores.LogModulo(ex)
        Finally
            ' Releases the document first and then the application, collecting before and after so
            ' no wrapper keeps Word running.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If Worddoc IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(Worddoc) Then
                Runtime.InteropServices.Marshal.FinalReleaseComObject(Worddoc)
                Worddoc = Nothing
            End If
            If VarWord IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(VarWord) Then
                Runtime.InteropServices.Marshal.FinalReleaseComObject(VarWord)
                VarWord = Nothing
            End If
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try

    End Sub

End Class
