' Maps invoice attachments, additional invoice data, invoice lines with their delivery notes,
' discounts, charges and taxes, and withholdings onto XML elements so that XmlSerializer can read
' and write them. Each class is a set of private backing fields behind plain Get/Set properties
' with no logic, so the serialization attributes alone decide the XML shape. The classes nest into
' a tree: AdditionalDataType holds AttachmentType entries and ExtensionsType, and InvoiceLineType
' holds arrays of DeliveryNoteType, DiscountType, ChargeType, TaxType and InvoiceLineTypeTax,
' whose tax amounts are AmountType objects. Optional value-typed members are paired with an
' XmlIgnore'd ...Specified flag. The caller must set that flag True before serializing or the
' value is dropped, and the serializer sets it True on read only when the element was present.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace FacturaElectronica
''' <summary>
''' Holds one attachment: its content as text in AttachmentData plus its format, encoding,
''' compression and description. XmlType places the type in the schema namespace, while Form
''' Unqualified on each property writes the child elements with no namespace. DebuggerStepThrough
''' makes the debugger step over these trivial accessors, and Serializable also allows binary
''' serialization of the same private fields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class AttachmentType
    
    ''' <summary>
    ''' Backing value for AttachmentCompressionAlgorithm. It is written only while
    ''' attachmentCompressionAlgorithmFieldSpecified is True, and a new instance starts with that
    ''' flag False.
    ''' </summary>
    Private attachmentCompressionAlgorithmField As AttachmentCompressionAlgorithmType
    
    ''' <summary>
    ''' Stays False until a caller or the deserializer sets it, so assigning
    ''' AttachmentCompressionAlgorithm alone does not make the element appear.
    ''' </summary>
    Private attachmentCompressionAlgorithmFieldSpecified As Boolean
    
    Private attachmentFormatField As AttachmentFormatType
    
    Private attachmentEncodingField As AttachmentEncodingType
    
    Private attachmentEncodingFieldSpecified As Boolean
    
    Private attachmentDescriptionField As String
    
    Private attachmentDataField As String
    
    ''' <summary>
    ''' Element order in the output follows the order in which the properties are declared, so
    ''' moving properties around changes the XML sequence that a schema validator checks.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AttachmentCompressionAlgorithm() As AttachmentCompressionAlgorithmType
        Get
            Return Me.attachmentCompressionAlgorithmField
        End Get
        Set
            Me.attachmentCompressionAlgorithmField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer matches this property to AttachmentCompressionAlgorithm by its ...Specified
    ''' name. When it is False the element is skipped on write, and on read the serializer sets it
    ''' True only if the element existed. XmlIgnore keeps the flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AttachmentCompressionAlgorithmSpecified() As Boolean
        Get
            Return Me.attachmentCompressionAlgorithmFieldSpecified
        End Get
        Set
            Me.attachmentCompressionAlgorithmFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike compression and encoding, the format has no ...Specified companion, so no
    ''' per-instance flag switches its element on or off.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AttachmentFormat() As AttachmentFormatType
        Get
            Return Me.attachmentFormatField
        End Get
        Set
            Me.attachmentFormatField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same optional pattern as compression: the value is emitted only when
    ''' AttachmentEncodingSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AttachmentEncoding() As AttachmentEncodingType
        Get
            Return Me.attachmentEncodingField
        End Get
        Set
            Me.attachmentEncodingField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Paired with AttachmentEncoding. Example: setting AttachmentEncoding but leaving this False
    ''' yields XML with no AttachmentEncoding element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AttachmentEncodingSpecified() As Boolean
        Get
            Return Me.attachmentEncodingFieldSpecified
        End Get
        Set
            Me.attachmentEncodingFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Strings are omitted from the XML while they are Nothing. An empty string still produces an
    ''' empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AttachmentDescription() As String
        Get
            Return Me.attachmentDescriptionField
        End Get
        Set
            Me.attachmentDescriptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and written as a plain string. Any encoding or compression named by the neighbouring
    ''' properties must already be applied to the text by the caller, because this class transforms
    ''' nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AttachmentData() As String
        Get
            Return Me.attachmentDataField
        End Get
        Set
            Me.attachmentDataField = value
        End Set
    End Property
End Class
''' <summary>
''' Groups optional trailing data: a related invoice reference, attached documents, free text and
''' extension elements. Every member is a reference type, so each is simply left out of the XML
''' while it is Nothing, and none needs a ...Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class AdditionalDataType
    
    Private relatedInvoiceField As String
    
    ''' <summary>
    ''' Array backing RelatedDocuments. Nothing and an empty array serialize differently (see the
    ''' property).
    ''' </summary>
    Private relatedDocumentsField() As AttachmentType
    
    Private invoiceAdditionalInformationField As String
    
    Private extensionsField As ExtensionsType
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property RelatedInvoice() As String
        Get
            Return Me.relatedInvoiceField
        End Get
        Set
            Me.relatedInvoiceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray makes RelatedDocuments a wrapper element whose children are named Attachment, one
    ''' per array entry, each serialized as an AttachmentType. With IsNullable False, Nothing
    ''' entries get no xsi:nil marker. A Nothing array omits the wrapper, while an empty array
    ''' writes an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Attachment", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
    Public Property RelatedDocuments() As AttachmentType()
        Get
            Return Me.relatedDocumentsField
        End Get
        Set
            Me.relatedDocumentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text element. The text is escaped by the serializer, so callers pass it unescaped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property InvoiceAdditionalInformation() As String
        Get
            Return Me.invoiceAdditionalInformationField
        End Get
        Set
            Me.invoiceAdditionalInformationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds arbitrary extra elements. Leaving it Nothing omits the Extensions element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property Extensions() As ExtensionsType
        Get
            Return Me.extensionsField
        End Get
        Set
            Me.extensionsField = value
        End Set
    End Property
End Class
''' <summary>
''' Open container for content the schema leaves unconstrained. It is shared by AdditionalDataType
''' and InvoiceLineType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class ExtensionsType
    
    ''' <summary>
    ''' Raw DOM elements owned by whatever XmlDocument created them. They are kept as objects, not
    ''' copied into typed fields.
    ''' </summary>
    Private anyField() As System.Xml.XmlElement
    
    ''' <summary>
    ''' XmlAnyElement with no name collects every child element of the Extensions wrapper into this
    ''' array on read. On write it emits each stored XmlElement back as is, so content from any
    ''' namespace round-trips without a class of its own.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class
''' <summary>
''' Describes a special taxable event on a line: a code plus a textual reason. Both are written
''' whenever the object itself is present.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class SpecialTaxableEventType
    
    ''' <summary>
    ''' The code has no ...Specified companion, so when a SpecialTaxableEvent object exists, no flag
    ''' suppresses its code element.
    ''' </summary>
    Private specialTaxableEventCodeField As SpecialTaxableEventCodeType
    
    Private specialTaxableEventReasonField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property SpecialTaxableEventCode() As SpecialTaxableEventCodeType
        Get
            Return Me.specialTaxableEventCodeField
        End Get
        Set
            Me.specialTaxableEventCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The explanation for the code above. A Nothing reason omits only this element, not the
    ''' parent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property SpecialTaxableEventReason() As String
        Get
            Return Me.specialTaxableEventReasonField
        End Get
        Set
            Me.specialTaxableEventReasonField = value
        End Set
    End Property
End Class
''' <summary>
''' One delivery note referenced by an invoice line: a number and an optional date.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class DeliveryNoteType
    
    Private deliveryNoteNumberField As String
    
    ''' <summary>
    ''' Date values need the companion flag below because a Date can never be Nothing.
    ''' </summary>
    Private deliveryNoteDateField As Date
    
    Private deliveryNoteDateFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DeliveryNoteNumber() As String
        Get
            Return Me.deliveryNoteNumberField
        End Get
        Set
            Me.deliveryNoteNumberField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date writes only the calendar part as yyyy-MM-dd. Any time of day is dropped on
    ''' write and comes back as midnight on read. Example: 15:30 on a given day is written and read
    ''' back as that day at 00:00.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property DeliveryNoteDate() As Date
        Get
            Return Me.deliveryNoteDateField
        End Get
        Set
            Me.deliveryNoteDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for DeliveryNoteDate to appear. After deserialization it tells whether the
    ''' incoming XML carried a date or the field merely holds the Date default.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DeliveryNoteDateSpecified() As Boolean
        Get
            Return Me.deliveryNoteDateFieldSpecified
        End Get
        Set
            Me.deliveryNoteDateFieldSpecified = value
        End Set
    End Property
End Class
''' <summary>
''' Describes one invoice line: contract, transaction and file references with optional dates, the
''' item (description, quantity, unit, price, total cost, gross amount), lists of delivery notes,
''' discounts, charges and taxes, then the period, transaction date, extra text, special event,
''' article code and extensions. Element order follows property order here, so new or moved
''' properties shift where their elements land.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class InvoiceLineType
    
    Private issuerContractReferenceField As String
    
    ''' <summary>
    ''' Each reference in this block pairs a String with a Date and a ...Specified flag. The string
    ''' is omitted when Nothing, and the date only when its flag is False.
    ''' </summary>
    Private issuerContractDateField As Date
    
    Private issuerContractDateFieldSpecified As Boolean
    
    Private issuerTransactionReferenceField As String
    
    Private issuerTransactionDateField As Date
    
    Private issuerTransactionDateFieldSpecified As Boolean
    
    Private receiverContractReferenceField As String
    
    Private receiverContractDateField As Date
    
    Private receiverContractDateFieldSpecified As Boolean
    
    Private receiverTransactionReferenceField As String
    
    Private receiverTransactionDateField As Date
    
    Private receiverTransactionDateFieldSpecified As Boolean
    
    Private fileReferenceField As String
    
    Private fileDateField As Date
    
    Private fileDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as Double, so the serializer formats it in invariant culture, for example 3 as 3. Its
    ''' flag decides whether it is written at all.
    ''' </summary>
    Private sequenceNumberField As Double
    
    Private sequenceNumberFieldSpecified As Boolean
    
    Private deliveryNotesReferencesField() As DeliveryNoteType
    
    Private itemDescriptionField As String
    
    ''' <summary>
    ''' Several amount-like members in this class are Strings, not numbers. The text is written
    ''' exactly as assigned, so the caller fixes the decimal separator and precision. Example:
    ''' "1.50" writes 1.50 verbatim, whereas a Double of 1.5 would be written as 1.5.
    ''' </summary>
    Private quantityField As String
    
    Private unitOfMeasureField As UnitOfMeasureType
    
    Private unitOfMeasureFieldSpecified As Boolean
    
    Private unitPriceWithoutTaxField As String
    
    Private totalCostField As String
    
    Private discountsAndRebatesField() As DiscountType
    
    Private chargesField() As ChargeType
    
    Private grossAmountField As String
    
    Private taxesWithheldField() As TaxType
    
    ''' <summary>
    ''' Output taxes use InvoiceLineTypeTax, not TaxType, so they carry the extra surcharge and
    ''' special-base members of TaxOutputType.
    ''' </summary>
    Private taxesOutputsField() As InvoiceLineTypeTax
    
    Private lineItemPeriodField As PeriodDates
    
    Private transactionDateField As Date
    
    Private transactionDateFieldSpecified As Boolean
    
    Private additionalLineItemInformationField As String
    
    Private specialTaxableEventField As SpecialTaxableEventType
    
    Private articleCodeField As String
    
    Private extensionsField As ExtensionsType
    
    ''' <summary>
    ''' Reference strings in this group are independent of their date flags. A reference can be
    ''' written with no date, or a date with no reference.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property IssuerContractReference() As String
        Get
            Return Me.issuerContractReferenceField
        End Get
        Set
            Me.issuerContractReferenceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only if IssuerContractDateSpecified is True, in date-only form.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property IssuerContractDate() As Date
        Get
            Return Me.issuerContractDateField
        End Get
        Set
            Me.issuerContractDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this True after assigning IssuerContractDate. Otherwise the date is silently left out of
    ''' the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IssuerContractDateSpecified() As Boolean
        Get
            Return Me.issuerContractDateFieldSpecified
        End Get
        Set
            Me.issuerContractDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property IssuerTransactionReference() As String
        Get
            Return Me.issuerTransactionReferenceField
        End Get
        Set
            Me.issuerTransactionReferenceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same date-plus-flag pattern as IssuerContractDate.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property IssuerTransactionDate() As Date
        Get
            Return Me.issuerTransactionDateField
        End Get
        Set
            Me.issuerTransactionDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IssuerTransactionDateSpecified() As Boolean
        Get
            Return Me.issuerTransactionDateFieldSpecified
        End Get
        Set
            Me.issuerTransactionDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property ReceiverContractReference() As String
        Get
            Return Me.receiverContractReferenceField
        End Get
        Set
            Me.receiverContractReferenceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same date-plus-flag pattern, and is only emitted with
    ''' ReceiverContractDateSpecified set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property ReceiverContractDate() As Date
        Get
            Return Me.receiverContractDateField
        End Get
        Set
            Me.receiverContractDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReceiverContractDateSpecified() As Boolean
        Get
            Return Me.receiverContractDateFieldSpecified
        End Get
        Set
            Me.receiverContractDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property ReceiverTransactionReference() As String
        Get
            Return Me.receiverTransactionReferenceField
        End Get
        Set
            Me.receiverTransactionReferenceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same date-plus-flag pattern, and is only emitted with
    ''' ReceiverTransactionDateSpecified set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property ReceiverTransactionDate() As Date
        Get
            Return Me.receiverTransactionDateField
        End Get
        Set
            Me.receiverTransactionDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReceiverTransactionDateSpecified() As Boolean
        Get
            Return Me.receiverTransactionDateFieldSpecified
        End Get
        Set
            Me.receiverTransactionDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property FileReference() As String
        Get
            Return Me.fileReferenceField
        End Get
        Set
            Me.fileReferenceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' File date in yyyy-MM-dd form, gated by FileDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property FileDate() As Date
        Get
            Return Me.fileDateField
        End Get
        Set
            Me.fileDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FileDateSpecified() As Boolean
        Get
            Return Me.fileDateFieldSpecified
        End Get
        Set
            Me.fileDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Double, so it can hold fractional values. Whole numbers are written without a decimal
    ''' part.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property SequenceNumber() As Double
        Get
            Return Me.sequenceNumberField
        End Get
        Set
            Me.sequenceNumberField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates SequenceNumber. With it False, even a non-zero SequenceNumber is not serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SequenceNumberSpecified() As Boolean
        Get
            Return Me.sequenceNumberFieldSpecified
        End Get
        Set
            Me.sequenceNumberFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Wraps the delivery notes in a DeliveryNotesReferences element with one DeliveryNote child
    ''' per entry. Nothing omits the wrapper, and an empty array writes it empty.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DeliveryNote", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
    Public Property DeliveryNotesReferences() As DeliveryNoteType()
        Get
            Return Me.deliveryNotesReferencesField
        End Get
        Set
            Me.deliveryNotesReferencesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Description text of the item, omitted when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property ItemDescription() As String
        Get
            Return Me.itemDescriptionField
        End Get
        Set
            Me.itemDescriptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as text, see the field note: the string goes into the XML unchanged, with no numeric
    ''' check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property Quantity() As String
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Optional unit. It is written only when UnitOfMeasureSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property UnitOfMeasure() As UnitOfMeasureType
        Get
            Return Me.unitOfMeasureField
        End Get
        Set
            Me.unitOfMeasureField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for UnitOfMeasure. The deserializer sets it when a UnitOfMeasure element is
    ''' read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UnitOfMeasureSpecified() As Boolean
        Get
            Return Me.unitOfMeasureFieldSpecified
        End Get
        Set
            Me.unitOfMeasureFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text amount, written verbatim like Quantity. Nothing here is derived from or checked against
    ''' Quantity or TotalCost.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property UnitPriceWithoutTax() As String
        Get
            Return Me.unitPriceWithoutTaxField
        End Get
        Set
            Me.unitPriceWithoutTaxField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored independently: the class does not compute it from Quantity and UnitPriceWithoutTax,
    ''' so the caller keeps these values consistent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TotalCost() As String
        Get
            Return Me.totalCostField
        End Get
        Set
            Me.totalCostField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Wraps the line's discounts in DiscountsAndRebates, with each entry written as a Discount
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Discount", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
    Public Property DiscountsAndRebates() As DiscountType()
        Get
            Return Me.discountsAndRebatesField
        End Get
        Set
            Me.discountsAndRebatesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Wraps the line's charges in Charges, with each entry written as a Charge element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Charge", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
    Public Property Charges() As ChargeType()
        Get
            Return Me.chargesField
        End Get
        Set
            Me.chargesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another text amount. Like TotalCost, it is not recomputed from the discounts and charges
    ''' above.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property GrossAmount() As String
        Get
            Return Me.grossAmountField
        End Get
        Set
            Me.grossAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Items are named Tax, the same as in TaxesOutputs. The two lists stay apart only through
    ''' their different wrapper elements, so renaming either wrapper would merge or confuse them.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Tax", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
    Public Property TaxesWithheld() As TaxType()
        Get
            Return Me.taxesWithheldField
        End Get
        Set
            Me.taxesWithheldField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each output tax is written as a Tax element inside TaxesOutputs and typed as
    ''' InvoiceLineTypeTax. On read, Tax children of this wrapper become InvoiceLineTypeTax objects,
    ''' not TaxType.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Tax", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
    Public Property TaxesOutputs() As InvoiceLineTypeTax()
        Get
            Return Me.taxesOutputsField
        End Get
        Set
            Me.taxesOutputsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Optional period object. When present, both of its dates are written (see PeriodDates).
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property LineItemPeriod() As PeriodDates
        Get
            Return Me.lineItemPeriodField
        End Get
        Set
            Me.lineItemPeriodField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only value, emitted only when TransactionDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property TransactionDate() As Date
        Get
            Return Me.transactionDateField
        End Get
        Set
            Me.transactionDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for TransactionDate. It is False on a new line.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TransactionDateSpecified() As Boolean
        Get
            Return Me.transactionDateFieldSpecified
        End Get
        Set
            Me.transactionDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AdditionalLineItemInformation() As String
        Get
            Return Me.additionalLineItemInformationField
        End Get
        Set
            Me.additionalLineItemInformationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reference to a SpecialTaxableEventType. Nothing omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property SpecialTaxableEvent() As SpecialTaxableEventType
        Get
            Return Me.specialTaxableEventField
        End Get
        Set
            Me.specialTaxableEventField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Article code as free text, omitted when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property ArticleCode() As String
        Get
            Return Me.articleCodeField
        End Get
        Set
            Me.articleCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Line-level extension elements. They use the same ExtensionsType as AdditionalDataType, so
    ''' any child elements round-trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property Extensions() As ExtensionsType
        Get
            Return Me.extensionsField
        End Get
        Set
            Me.extensionsField = value
        End Set
    End Property
End Class
''' <summary>
''' A discount entry on an invoice line: a reason, an optional rate and an amount. The rate has a
''' ...Specified flag but the amount does not, so the amount is written every time. Example: Rate 10
''' with DiscountRateSpecified True and Amount 5 writes both numbers, while leaving the flag False
''' writes only the reason and 5.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class DiscountType
    
    Private discountReasonField As String
    
    ''' <summary>
    ''' Double, formatted by the serializer in invariant culture, so a rate of 12.5 is written as
    ''' 12.5 regardless of the machine's locale.
    ''' </summary>
    Private discountRateField As Double
    
    Private discountRateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Has no companion flag. An amount that was never set is written as 0.
    ''' </summary>
    Private discountAmountField As Double
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DiscountReason() As String
        Get
            Return Me.discountReasonField
        End Get
        Set
            Me.discountReasonField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DiscountRate() As Double
        Get
            Return Me.discountRateField
        End Get
        Set
            Me.discountRateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DiscountRateSpecified() As Boolean
        Get
            Return Me.discountRateFieldSpecified
        End Get
        Set
            Me.discountRateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written on every serialization of a DiscountType. It is not derived from DiscountRate.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DiscountAmount() As Double
        Get
            Return Me.discountAmountField
        End Get
        Set
            Me.discountAmountField = value
        End Set
    End Property
End Class
''' <summary>
''' A charge entry on an invoice line, with the same shape as DiscountType: the optional rate needs
''' ChargeRateSpecified, while ChargeAmount is written unconditionally and defaults to 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class ChargeType
    
    Private chargeReasonField As String
    
    Private chargeRateField As Double
    
    Private chargeRateFieldSpecified As Boolean
    
    Private chargeAmountField As Double
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property ChargeReason() As String
        Get
            Return Me.chargeReasonField
        End Get
        Set
            Me.chargeReasonField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property ChargeRate() As Double
        Get
            Return Me.chargeRateField
        End Get
        Set
            Me.chargeRateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates ChargeRate. Example: ChargeRate 3 with this False produces no ChargeRate element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ChargeRateSpecified() As Boolean
        Get
            Return Me.chargeRateFieldSpecified
        End Get
        Set
            Me.chargeRateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written even when left at 0, because no flag suppresses it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property ChargeAmount() As Double
        Get
            Return Me.chargeAmountField
        End Get
        Set
            Me.chargeAmountField = value
        End Set
    End Property
End Class
''' <summary>
''' A tax on a line, used for withheld taxes: a type code, a rate as text, and a base and amount as
''' AmountType objects. A Nothing base or amount omits that element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class TaxType
    
    Private taxTypeCodeField As TaxTypeCodeType
    
    ''' <summary>
    ''' The rate is text, so it is written exactly as assigned, for example "21.00" stays 21.00.
    ''' </summary>
    Private taxRateField As String
    
    ''' <summary>
    ''' The nested AmountType carries a text total and an optional euro equivalent.
    ''' </summary>
    Private taxableBaseField As AmountType
    
    Private taxAmountField As AmountType
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxTypeCode() As TaxTypeCodeType
        Get
            Return Me.taxTypeCodeField
        End Get
        Set
            Me.taxTypeCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxRate() As String
        Get
            Return Me.taxRateField
        End Get
        Set
            Me.taxRateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxableBase() As AmountType
        Get
            Return Me.taxableBaseField
        End Get
        Set
            Me.taxableBaseField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxAmount() As AmountType
        Get
            Return Me.taxAmountField
        End Get
        Set
            Me.taxAmountField = value
        End Set
    End Property
End Class
''' <summary>
''' A monetary amount: TotalAmount as verbatim text plus an optional EquivalentInEuros number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class AmountType
    
    ''' <summary>
    ''' Text, not Double, so the caller controls its formatting. It is omitted only when Nothing.
    ''' </summary>
    Private totalAmountField As String
    
    Private equivalentInEurosField As Double
    
    Private equivalentInEurosFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TotalAmount() As String
        Get
            Return Me.totalAmountField
        End Get
        Set
            Me.totalAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized only when EquivalentInEurosSpecified is True. Otherwise the default 0 is never
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property EquivalentInEuros() As Double
        Get
            Return Me.equivalentInEurosField
        End Get
        Set
            Me.equivalentInEurosField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for EquivalentInEuros, set by the deserializer when that element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EquivalentInEurosSpecified() As Boolean
        Get
            Return Me.equivalentInEurosFieldSpecified
        End Get
        Set
            Me.equivalentInEurosFieldSpecified = value
        End Set
    End Property
End Class
''' <summary>
''' Adds no members to TaxOutputType. AnonymousType True maps it to the schema's unnamed type for
''' the Tax items inside an invoice line's TaxesOutputs, while it reuses every TaxOutputType
''' property and its element order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class InvoiceLineTypeTax
    Inherits TaxOutputType
End Class
''' <summary>
''' A tax on an output line. It has TaxType's four members followed by an optional special taxable
''' base and amount, and an equivalence surcharge rate and amount. Because InvoiceLineTypeTax
''' inherits from it, any member added here also appears in each line's output taxes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class TaxOutputType
    
    Private taxTypeCodeField As TaxTypeCodeType
    
    Private taxRateField As String
    
    Private taxableBaseField As AmountType
    
    Private taxAmountField As AmountType
    
    ''' <summary>
    ''' An optional AmountType, written only when not Nothing, after TaxAmount in element order.
    ''' </summary>
    Private specialTaxableBaseField As AmountType
    
    Private specialTaxAmountField As AmountType
    
    ''' <summary>
    ''' The surcharge rate is a Double gated by its flag. The surcharge amount, by contrast, is an
    ''' AmountType omitted only when Nothing.
    ''' </summary>
    Private equivalenceSurchargeField As Double
    
    Private equivalenceSurchargeFieldSpecified As Boolean
    
    Private equivalenceSurchargeAmountField As AmountType
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxTypeCode() As TaxTypeCodeType
        Get
            Return Me.taxTypeCodeField
        End Get
        Set
            Me.taxTypeCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxRate() As String
        Get
            Return Me.taxRateField
        End Get
        Set
            Me.taxRateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxableBase() As AmountType
        Get
            Return Me.taxableBaseField
        End Get
        Set
            Me.taxableBaseField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property TaxAmount() As AmountType
        Get
            Return Me.taxAmountField
        End Get
        Set
            Me.taxAmountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property SpecialTaxableBase() As AmountType
        Get
            Return Me.specialTaxableBaseField
        End Get
        Set
            Me.specialTaxableBaseField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property SpecialTaxAmount() As AmountType
        Get
            Return Me.specialTaxAmountField
        End Get
        Set
            Me.specialTaxAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written in invariant culture, and only while EquivalenceSurchargeSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property EquivalenceSurcharge() As Double
        Get
            Return Me.equivalenceSurchargeField
        End Get
        Set
            Me.equivalenceSurchargeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set alongside EquivalenceSurcharge. Without it, the rate is silently dropped even
    ''' though EquivalenceSurchargeAmount may still be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EquivalenceSurchargeSpecified() As Boolean
        Get
            Return Me.equivalenceSurchargeFieldSpecified
        End Get
        Set
            Me.equivalenceSurchargeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property EquivalenceSurchargeAmount() As AmountType
        Get
            Return Me.equivalenceSurchargeAmountField
        End Get
        Set
            Me.equivalenceSurchargeAmountField = value
        End Set
    End Property
End Class
''' <summary>
''' A start and end date pair. Neither date has a ...Specified flag, so both are written whenever a
''' PeriodDates object is serialized, and an unset date appears as 0001-01-01. No check makes
''' EndDate follow StartDate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class PeriodDates
    
    Private startDateField As Date
    
    Private endDateField As Date
    
    ''' <summary>
    ''' Date-only output: the time part is discarded on write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property StartDate() As Date
        Get
            Return Me.startDateField
        End Get
        Set
            Me.startDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
    Public Property EndDate() As Date
        Get
            Return Me.endDateField
        End Get
        Set
            Me.endDateField = value
        End Set
    End Property
End Class
''' <summary>
''' A withholding entry: a reason, an optional rate and an amount. It follows the DiscountType
''' pattern, with the rate gated by WithholdingRateSpecified and the amount written unconditionally,
''' defaulting to 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.facturae.es/Facturae/2009/v3.2/Facturae")>  _
Public Class AmountsWithheldType
    
    Private withholdingReasonField As String
    
    Private withholdingRateField As Double
    
    Private withholdingRateFieldSpecified As Boolean
    
    Private withholdingAmountField As Double
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property WithholdingReason() As String
        Get
            Return Me.withholdingReasonField
        End Get
        Set
            Me.withholdingReasonField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property WithholdingRate() As Double
        Get
            Return Me.withholdingRateField
        End Get
        Set
            Me.withholdingRateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates WithholdingRate. Example: setting a rate of 15 without this flag yields XML with only
    ''' the reason and the amount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WithholdingRateSpecified() As Boolean
        Get
            Return Me.withholdingRateFieldSpecified
        End Get
        Set
            Me.withholdingRateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' It has no companion flag, so this amount is serialized even when it was never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property WithholdingAmount() As Double
        Get
            Return Me.withholdingAmountField
        End Get
        Set
            Me.withholdingAmountField = value
        End Set
    End Property
End Class
End Namespace
