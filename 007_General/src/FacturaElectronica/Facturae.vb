Option Strict Off
Option Explicit On

Imports System.Xml.Schema
Imports System.Xml.Serialization

' The rest of the Facturae 3.2 schema classes (the root document, its header, parties and invoice),
' with the members the exports and imports use.
Namespace FacturaElectronica

    ''' <summary>
    ''' The root element is written in the EspacioNombres namespace, but every child property here
    ''' is marked Form Unqualified, so child elements carry no namespace. A document whose root is
    ''' in another namespace will not deserialize into this class.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres), XmlRoot([Namespace]:=Facturae.EspacioNombres, IsNullable:=False)>
    Public Class Facturae
        ''' <summary>
        ''' Every XmlType and XmlRoot attribute in the file points at this constant. Changing it
        ''' moves the root element and all the types together, so documents written with the old
        ''' value will no longer be read.
        ''' </summary>
        Friend Const EspacioNombres As String = "http://www.facturae.es/Facturae/2009/v3.2/Facturae"

        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property FileHeader As FileHeaderType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Parties As PartiesType
        ''' <summary>
        ''' This writes an Invoices wrapper element with one Invoice child per array item. Null
        ''' entries are skipped, and a null array leaves out the whole wrapper.
        ''' </summary>
        <XmlArray(Form:=XmlSchemaForm.Unqualified), XmlArrayItem("Invoice", Form:=XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property Invoices As InvoiceType()
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class FileHeaderType
        ''' <summary>
        ''' SchemaVersionType has a single member, which is enum value 0. So a header built without
        ''' setting this property still writes the text 3.2.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property SchemaVersion As SchemaVersionType
        ''' <summary>
        ''' Enum properties are value types and have no matching Specified member, so they are
        ''' always serialized. If Modality is left unset, the header writes I, which is the first
        ''' member.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Modality As ModalityType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceIssuerType As InvoiceIssuerTypeType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Batch As BatchType
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class BatchType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property BatchIdentifier As String
        ''' <summary>
        ''' Nothing in these classes derives this count from Facturae.Invoices. Whoever fills the
        ''' batch must keep the two consistent.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoicesCount As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalInvoicesAmount As AmountType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalOutstandingAmount As AmountType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalExecutableAmount As AmountType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceCurrencyCode As CurrencyCodeType
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class PartiesType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property SellerParty As BusinessType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property BuyerParty As BusinessType
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class BusinessType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TaxIdentification As TaxIdentificationType
        ''' <summary>
        ''' Null string properties such as this one are left out of the output, not written as empty
        ''' elements.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property PartyIdentification As String
        <XmlArray(Form:=XmlSchemaForm.Unqualified), XmlArrayItem("AdministrativeCentre", Form:=XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property AdministrativeCentres As AdministrativeCentreType()
        ''' <summary>
        ''' On write, the runtime type of Item picks the element name: an IndividualType becomes
        ''' Individual and a LegalEntityType becomes LegalEntity. Any other type makes serialization
        ''' fail. On read, the element name decides which type comes back, so readers must test Item
        ''' with TypeOf.
        ''' </summary>
        <XmlElement("Individual", GetType(IndividualType), Form:=XmlSchemaForm.Unqualified),
         XmlElement("LegalEntity", GetType(LegalEntityType), Form:=XmlSchemaForm.Unqualified)>
        Public Property Item As Object
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class TaxIdentificationType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property PersonTypeCode As PersonTypeCodeType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TaxIdentificationNumber As String
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class AdministrativeCentreType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property CentreCode As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property RoleTypeCode As RoleTypeCodeType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Name As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property FirstSurname As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property SecondSurname As String
        ''' <summary>
        ''' The same choice mechanism as BusinessType.Item applies here. An AddressType is written
        ''' as AddressInSpain and an OverseasAddressType as OverseasAddress.
        ''' </summary>
        <XmlElement("AddressInSpain", GetType(AddressType), Form:=XmlSchemaForm.Unqualified),
         XmlElement("OverseasAddress", GetType(OverseasAddressType), Form:=XmlSchemaForm.Unqualified)>
        Public Property Item As Object
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class LegalEntityType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property CorporateName As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TradeName As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property RegistrationData As RegistrationDataType
        <XmlElement("AddressInSpain", GetType(AddressType), Form:=XmlSchemaForm.Unqualified),
         XmlElement("OverseasAddress", GetType(OverseasAddressType), Form:=XmlSchemaForm.Unqualified)>
        Public Property Item As Object
    End Class

    ''' <summary>
    ''' This class has no members, so it is written as an empty element. On read, any content inside
    ''' the element is not kept.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class RegistrationDataType
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class IndividualType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Name As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property FirstSurname As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property SecondSurname As String
        <XmlElement("AddressInSpain", GetType(AddressType), Form:=XmlSchemaForm.Unqualified),
         XmlElement("OverseasAddress", GetType(OverseasAddressType), Form:=XmlSchemaForm.Unqualified)>
        Public Property Item As Object
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class AddressType
        ''' <summary>
        ''' Both address shapes carry CountryCode as free text; nothing here checks it against a
        ''' code list.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Address As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property PostCode As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Town As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Province As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property CountryCode As String
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class OverseasAddressType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Address As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property PostCodeAndTown As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property Province As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property CountryCode As String
    End Class

    ''' <summary>
    ''' A single invoice inside Facturae.Invoices. Its header, issue data, tax lists, totals and
    ''' lines each map to one child element.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class InvoiceType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceHeader As InvoiceHeaderType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceIssueData As InvoiceIssueDataType
        ''' <summary>
        ''' TaxesOutputs and TaxesWithheld both name their items Tax but hold different classes.
        ''' Only the wrapper element tells the serializer which class to build, so the two wrapper
        ''' names must stay distinct.
        ''' </summary>
        <XmlArray(Form:=XmlSchemaForm.Unqualified), XmlArrayItem("Tax", Form:=XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property TaxesOutputs As TaxOutputType()
        <XmlArray(Form:=XmlSchemaForm.Unqualified), XmlArrayItem("Tax", Form:=XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property TaxesWithheld As TaxType()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceTotals As InvoiceTotalsType
        ''' <summary>
        ''' The property is called Items, so the wrapper element is Items, and each line inside it
        ''' is written as InvoiceLine.
        ''' </summary>
        <XmlArray(Form:=XmlSchemaForm.Unqualified), XmlArrayItem("InvoiceLine", Form:=XmlSchemaForm.Unqualified, IsNullable:=False)>
        Public Property Items As InvoiceLineType()
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class InvoiceHeaderType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceNumber As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceDocumentType As InvoiceDocumentTypeType
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class InvoiceIssueDataType
        ''' <summary>
        ''' DataType date writes only the calendar part of the value, in the form yyyy-MM-dd. Any
        ''' time of day is dropped on write and comes back as midnight on read.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified, DataType:="date")> Public Property IssueDate As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceCurrencyCode As CurrencyCodeType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TaxCurrencyCode As CurrencyCodeType
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property LanguageName As LanguageCodeType
    End Class

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Class InvoiceTotalsType
        ''' <summary>
        ''' All totals are plain strings, so the serializer writes whatever text the caller
        ''' supplies. Decimal separator, number of decimals and agreement with the line and tax
        ''' amounts are the caller's responsibility.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalGrossAmount As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalGrossAmountBeforeTaxes As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalTaxOutputs As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalTaxesWithheld As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property InvoiceTotal As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalOutstandingAmount As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property TotalExecutableAmount As String
    End Class

    ''' <summary>
    ''' XmlEnum sets the text written for a member, so Item32 is serialized as 3.2. When reading,
    ''' the same text maps back to the member.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum SchemaVersionType
        <XmlEnum("3.2")> Item32
    End Enum

    ''' <summary>
    ''' Without XmlEnum, the member name itself is the XML text. Renaming a member therefore changes
    ''' the output and breaks reading of existing files.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum ModalityType
        I
        L
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum InvoiceIssuerTypeType
        EM
        RE
        TE
    End Enum

    ''' <summary>
    ''' EUR is the only member, so every currency property built from this enum always writes EUR.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum CurrencyCodeType
        EUR
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum PersonTypeCodeType
        F
        J
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum RoleTypeCodeType
        ''' <summary>
        ''' The mapped texts keep their leading zero: Item02 is written as 02. A bare enum name
        ''' could not start with a digit.
        ''' </summary>
        <XmlEnum("02")> Item02
        <XmlEnum("09")> Item09
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum LanguageCodeType
        es
    End Enum

    ''' <summary>
    ''' InvoiceHeaderType.InvoiceDocumentType always writes one of these three names. If it is left
    ''' unset, it writes FC, the first member.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum InvoiceDocumentTypeType
        FC
        FA
        AF
    End Enum

    ''' <summary>
    ''' Like the other single-member enums here, any property of this type can only ever write 01.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum TaxTypeCodeType
        <XmlEnum("01")> Item01
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum UnitOfMeasureType
        <XmlEnum("01")> Item01
    End Enum

    ''' <summary>
    ''' Two mapped members: Item01 writes 01 and Item02 writes 02.
    ''' </summary>
    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum SpecialTaxableEventCodeType
        <XmlEnum("01")> Item01
        <XmlEnum("02")> Item02
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum AttachmentCompressionAlgorithmType
        ''' <summary>
        ''' These names are written exactly as spelled, in upper case.
        ''' </summary>
        BZIP2
        ZIP
        NONE
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum AttachmentFormatType
        ''' <summary>
        ''' The members are lower case, so the XML text is lower case too: xml or pdf.
        ''' </summary>
        xml
        pdf
    End Enum

    <XmlType([Namespace]:=Facturae.EspacioNombres)>
    Public Enum AttachmentEncodingType
        ''' <summary>
        ''' NONE appears here and in AttachmentCompressionAlgorithmType. Each enum maps its own
        ''' member, so the two do not interfere.
        ''' </summary>
        BASE64
        BER
        DER
        NONE
    End Enum
End Namespace
