' Defines the data classes that carry invoice requests and the replies to them through
' System.Xml.Serialization. commonInvoiceInput builds one invoice from parts: header, buyer,
' seller, payments, delivery, line items, summary, tax breakdowns and metadata. The remaining
' classes hold submitted XML text, account settings and search or result replies, and
' InfoSearchInvoice, Ketqua and ApiResultHilo nest their result types. Every property is a
' field-backed get/set pair with no checks, so no value is computed, no property setter has side
' effects, and the order of assignment never matters. Reference members left Nothing are dropped
' on serialization, while Boolean, Integer and Double members are always written, so an unset
' number appears as 0.
Imports System.Xml.Serialization

Namespace wwwHDDTViettel
''' <summary>
''' The same attribute block sits on every class. Serializable allows runtime formatters to copy
''' instances, DebuggerStepThrough makes the debugger skip these accessors, and XmlTypeAttribute
''' puts the type in the XML namespace shared by all classes here. Changing that namespace on one
''' class but not the rest would place its elements in a different namespace from its siblings.
''' XmlSerializer creates instances through the implicit parameterless constructor, so adding a
''' constructor with parameters also requires an explicit parameterless one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class commonInvoiceInput
    
    ''' <summary>
    ''' Holds the invoice header. It starts as Nothing, and XmlSerializer omits the
    ''' generalInvoiceInfo element until a caller assigns an InvoiceInfo.
    ''' </summary>
    Private generalInvoiceInfoField As InvoiceInfo
    
    Private buyerInfoField As BuyerInfo
    
    Private sellerInfoField As SellerInfo
    
    ''' <summary>
    ''' Serialized as a payments wrapper element with one cls_payments child per entry. Nothing
    ''' omits the wrapper, and a zero-length array writes it empty.
    ''' </summary>
    Private paymentsField() As cls_payments
    
    ''' <summary>
    ''' cls_deliveryInfo declares no members, so any non-Nothing value here serializes as an empty
    ''' deliveryInfo element, and Nothing omits it.
    ''' </summary>
    Private deliveryInfoField As cls_deliveryInfo
    
    ''' <summary>
    ''' Line items are written in array order. Nothing here checks that each ItemInfo.lineNumber
    ''' matches its position, so a caller that reorders the array must renumber the lines itself.
    ''' </summary>
    Private itemInfoField() As ItemInfo
    
    ''' <summary>
    ''' Holds the invoice totals, which are stored rather than derived from itemInfo. A caller that
    ''' edits line items must recompute and reassign this object, or the totals go out of step with
    ''' the lines.
    ''' </summary>
    Private summarizeInfoField As SummarizeInfo
    
    ''' <summary>
    ''' Like summarizeInfo, these breakdowns are not cross-checked against the line items or against
    ''' each other, so two entries with the same taxPercentage are both written.
    ''' </summary>
    Private taxBreakdownsField() As TaxBreakdowns
    
    ''' <summary>
    ''' The property and its element type share the name metadata. XmlSerializer therefore writes a
    ''' metadata wrapper element that holds metadata child elements, one per entry.
    ''' </summary>
    Private metadataField() As metadata
    
    Public Property generalInvoiceInfo() As InvoiceInfo
        Get
            Return Me.generalInvoiceInfoField
        End Get
        Set
            Me.generalInvoiceInfoField = value
        End Set
    End Property
    
    Public Property buyerInfo() As BuyerInfo
        Get
            Return Me.buyerInfoField
        End Get
        Set
            Me.buyerInfoField = value
        End Set
    End Property
    
    Public Property sellerInfo() As SellerInfo
        Get
            Return Me.sellerInfoField
        End Get
        Set
            Me.sellerInfoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter returns the stored array itself, not a copy, so editing an element through it
    ''' changes this invoice directly.
    ''' </summary>
    Public Property payments() As cls_payments()
        Get
            Return Me.paymentsField
        End Get
        Set
            Me.paymentsField = value
        End Set
    End Property
    
    Public Property deliveryInfo() As cls_deliveryInfo
        Get
            Return Me.deliveryInfoField
        End Get
        Set
            Me.deliveryInfoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The setter stores the array reference as given, so the caller's later edits to that array
    ''' are seen by this object.
    ''' </summary>
    Public Property itemInfo() As ItemInfo()
        Get
            Return Me.itemInfoField
        End Get
        Set
            Me.itemInfoField = value
        End Set
    End Property
    
    Public Property summarizeInfo() As SummarizeInfo
        Get
            Return Me.summarizeInfoField
        End Get
        Set
            Me.summarizeInfoField = value
        End Set
    End Property
    
    Public Property taxBreakdowns() As TaxBreakdowns()
        Get
            Return Me.taxBreakdownsField
        End Get
        Set
            Me.taxBreakdownsField = value
        End Set
    End Property
    
    Public Property metadata() As metadata()
        Get
            Return Me.metadataField
        End Get
        Set
            Me.metadataField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class InvoiceInfo
    
    ''' <summary>
    ''' A plain String. Nothing here generates or checks its format, so it stays Nothing, and is
    ''' omitted, until a caller sets it. InfoSearchInvoice carries a member with the same name.
    ''' </summary>
    Private transactionUuidField As String
    
    Private templateCodeField As String
    
    Private invoiceSeriesField As String
    
    ''' <summary>
    ''' Dates in this class are Strings and are never parsed here, so whatever text format the
    ''' caller sets is serialized unchanged. The same holds for originalInvoiceIssueDate and
    ''' additionalReferenceDate.
    ''' </summary>
    Private invoiceIssuedDateField As String
    
    Private invoiceTypeField As String
    
    Private currencyCodeField As String
    
    Private adjustmentTypeField As String
    
    ''' <summary>
    ''' A Boolean, so it is always serialized and reads False when never set. Ketqua.paymentStatus
    ''' is a String, so the two are not interchangeable without conversion.
    ''' </summary>
    Private paymentStatusField As Boolean
    
    Private paymentTypeField As String
    
    Private paymentTypeNameField As String
    
    ''' <summary>
    ''' Also a Boolean, so it is written as false whenever a caller never assigns it.
    ''' </summary>
    Private cusGetInvoiceRightField As Boolean
    
    ''' <summary>
    ''' Independent of BuyerInfo.buyerIdNo and thongtinhoadon.buyerIdNo. Setting one never updates
    ''' the others, so a caller that needs them equal must assign each of them.
    ''' </summary>
    Private buyerIdNoField As String
    
    Private buyerIdTypeField As String
    
    Private invoiceNoteField As String
    
    ''' <summary>
    ''' The adjustment-related members here (adjustmentType, adjustmentInvoiceType and the original*
    ''' fields) are separate Strings. No rule ties them together, so each is written or omitted on
    ''' its own.
    ''' </summary>
    Private adjustmentInvoiceTypeField As String
    
    Private originalInvoiceIdField As String
    
    Private originalInvoiceIssueDateField As String
    
    Private additionalReferenceDescField As String
    
    Private additionalReferenceDateField As String
    
    ''' <summary>
    ''' Stored and serialized as any other String, with no format check.
    ''' </summary>
    Private certificateSerialField As String
    
    Private originalTemplateCodeField As String
    
    Private originalInvoiceTypeField As String
    
    ''' <summary>
    ''' reservationCode also appears in ResultInfoSearchInvoice and thongtinhoadon. All three hold
    ''' plain text, so matching values between them is a string comparison.
    ''' </summary>
    Private reservationCodeField As String
    
    Public Property transactionUuid() As String
        Get
            Return Me.transactionUuidField
        End Get
        Set
            Me.transactionUuidField = value
        End Set
    End Property
    
    Public Property templateCode() As String
        Get
            Return Me.templateCodeField
        End Get
        Set
            Me.templateCodeField = value
        End Set
    End Property
    
    Public Property invoiceSeries() As String
        Get
            Return Me.invoiceSeriesField
        End Get
        Set
            Me.invoiceSeriesField = value
        End Set
    End Property
    
    Public Property invoiceIssuedDate() As String
        Get
            Return Me.invoiceIssuedDateField
        End Get
        Set
            Me.invoiceIssuedDateField = value
        End Set
    End Property
    
    Public Property invoiceType() As String
        Get
            Return Me.invoiceTypeField
        End Get
        Set
            Me.invoiceTypeField = value
        End Set
    End Property
    
    Public Property currencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
        End Set
    End Property
    
    Public Property adjustmentType() As String
        Get
            Return Me.adjustmentTypeField
        End Get
        Set
            Me.adjustmentTypeField = value
        End Set
    End Property
    
    Public Property paymentStatus() As Boolean
        Get
            Return Me.paymentStatusField
        End Get
        Set
            Me.paymentStatusField = value
        End Set
    End Property
    
    Public Property paymentType() As String
        Get
            Return Me.paymentTypeField
        End Get
        Set
            Me.paymentTypeField = value
        End Set
    End Property
    
    Public Property paymentTypeName() As String
        Get
            Return Me.paymentTypeNameField
        End Get
        Set
            Me.paymentTypeNameField = value
        End Set
    End Property
    
    Public Property cusGetInvoiceRight() As Boolean
        Get
            Return Me.cusGetInvoiceRightField
        End Get
        Set
            Me.cusGetInvoiceRightField = value
        End Set
    End Property
    
    Public Property buyerIdNo() As String
        Get
            Return Me.buyerIdNoField
        End Get
        Set
            Me.buyerIdNoField = value
        End Set
    End Property
    
    Public Property buyerIdType() As String
        Get
            Return Me.buyerIdTypeField
        End Get
        Set
            Me.buyerIdTypeField = value
        End Set
    End Property
    
    Public Property invoiceNote() As String
        Get
            Return Me.invoiceNoteField
        End Get
        Set
            Me.invoiceNoteField = value
        End Set
    End Property
    
    Public Property adjustmentInvoiceType() As String
        Get
            Return Me.adjustmentInvoiceTypeField
        End Get
        Set
            Me.adjustmentInvoiceTypeField = value
        End Set
    End Property
    
    Public Property originalInvoiceId() As String
        Get
            Return Me.originalInvoiceIdField
        End Get
        Set
            Me.originalInvoiceIdField = value
        End Set
    End Property
    
    Public Property originalInvoiceIssueDate() As String
        Get
            Return Me.originalInvoiceIssueDateField
        End Get
        Set
            Me.originalInvoiceIssueDateField = value
        End Set
    End Property
    
    Public Property additionalReferenceDesc() As String
        Get
            Return Me.additionalReferenceDescField
        End Get
        Set
            Me.additionalReferenceDescField = value
        End Set
    End Property
    
    Public Property additionalReferenceDate() As String
        Get
            Return Me.additionalReferenceDateField
        End Get
        Set
            Me.additionalReferenceDateField = value
        End Set
    End Property
    
    Public Property certificateSerial() As String
        Get
            Return Me.certificateSerialField
        End Get
        Set
            Me.certificateSerialField = value
        End Set
    End Property
    
    Public Property originalTemplateCode() As String
        Get
            Return Me.originalTemplateCodeField
        End Get
        Set
            Me.originalTemplateCodeField = value
        End Set
    End Property
    
    Public Property originalInvoiceType() As String
        Get
            Return Me.originalInvoiceTypeField
        End Get
        Set
            Me.originalInvoiceTypeField = value
        End Set
    End Property
    
    Public Property reservationCode() As String
        Get
            Return Me.reservationCodeField
        End Get
        Set
            Me.reservationCodeField = value
        End Set
    End Property
End Class

''' <summary>
''' One entry of ApiResultHilo.Info. Its pattern and serial share names with HiloInvoice's members,
''' but they are separate Strings, and nothing in this class links an entry to a HiloInvoice
''' instance.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class InvResultModels
    
    Private patternField As String
    
    Private serialField As String
    
    ''' <summary>
    ''' fkey and key are two distinct members with different element names. HiloInvoiceAdj declares
    ''' its own fkey, which is unrelated to this one except by name.
    ''' </summary>
    Private fkeyField As String
    
    Private keyField As String
    
    Private noField As String
    
    Private taxOfCodeField As String
    
    ''' <summary>
    ''' detailError and detailMessages are each one String, so any list of errors or messages
    ''' arrives as a single text value.
    ''' </summary>
    Private detailErrorField As String
    
    Private detailMessagesField As String
    
    Public Property pattern() As String
        Get
            Return Me.patternField
        End Get
        Set
            Me.patternField = value
        End Set
    End Property
    
    Public Property serial() As String
        Get
            Return Me.serialField
        End Get
        Set
            Me.serialField = value
        End Set
    End Property
    
    Public Property fkey() As String
        Get
            Return Me.fkeyField
        End Get
        Set
            Me.fkeyField = value
        End Set
    End Property
    
    Public Property key() As String
        Get
            Return Me.keyField
        End Get
        Set
            Me.keyField = value
        End Set
    End Property
    
    Public Property no() As String
        Get
            Return Me.noField
        End Get
        Set
            Me.noField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property name is capitalized, while the backing field is not. XmlSerializer takes
    ''' element names from property names, and XML names are case-sensitive, so the element is
    ''' TaxOfCode. A reply that uses taxOfCode would not bind, and the property would stay Nothing.
    ''' </summary>
    Public Property TaxOfCode() As String
        Get
            Return Me.taxOfCodeField
        End Get
        Set
            Me.taxOfCodeField = value
        End Set
    End Property
    
    Public Property detailError() As String
        Get
            Return Me.detailErrorField
        End Get
        Set
            Me.detailErrorField = value
        End Set
    End Property
    
    Public Property detailMessages() As String
        Get
            Return Me.detailMessagesField
        End Get
        Set
            Me.detailMessagesField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class ApiResultHilo
    
    ''' <summary>
    ''' A Boolean, so if a deserialized reply has no success element, this keeps its default of
    ''' False.
    ''' </summary>
    Private successField As Boolean
    
    Private messagesField As String
    
    Private codeField As String
    
    Private errorField As String
    
    Private dataField As String
    
    Private infoField() As InvResultModels
    
    Private responseField As String
    
    Public Property success() As Boolean
        Get
            Return Me.successField
        End Get
        Set
            Me.successField = value
        End Set
    End Property
    
    Public Property messages() As String
        Get
            Return Me.messagesField
        End Get
        Set
            Me.messagesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is Code with a capital C, so an element spelled code is not bound to this
    ''' property during deserialization.
    ''' </summary>
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets let the VB keyword Error serve as a member name. The serialized element is
    ''' still named error.
    ''' </summary>
    Public Property [error]() As String
        Get
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Only text is stored here, so any structured content inside it is not turned into objects by
    ''' XmlSerializer and must be parsed from the string.
    ''' </summary>
    Public Property data() As String
        Get
            Return Me.dataField
        End Get
        Set
            Me.dataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as an Info wrapper element with InvResultModels children. If a reply has no such
    ''' element, the array stays Nothing, so callers must test for Nothing before looping.
    ''' </summary>
    Public Property Info() As InvResultModels()
        Get
            Return Me.infoField
        End Get
        Set
            Me.infoField = value
        End Set
    End Property
    
    Public Property response() As String
        Get
            Return Me.responseField
        End Get
        Set
            Me.responseField = value
        End Set
    End Property
End Class

''' <summary>
''' XmlIncludeAttribute registers the subclass HiloInvoiceAdj with the serializer. A serializer
''' built for HiloInvoice can then write or read a HiloInvoiceAdj placed where a HiloInvoice is
''' declared, marking it with an xsi:type attribute. Without this registration, serializing such an
''' instance throws InvalidOperationException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HiloInvoiceAdj))>  _
Public Class HiloInvoice
    
    ''' <summary>
    ''' Stored as a String, so XmlSerializer escapes any markup inside it (for example, &lt; becomes
    ''' &amp;lt;). The content is sent as the text of one element, not as nested elements.
    ''' </summary>
    Private xmlDataField As String
    
    Private patternField As String
    
    Private serialField As String
    
    ''' <summary>
    ''' A Boolean, so it is always written, as false unless it is set.
    ''' </summary>
    Private convertField As Boolean
    
    Public Property xmlData() As String
        Get
            Return Me.xmlDataField
        End Get
        Set
            Me.xmlDataField = value
        End Set
    End Property
    
    Public Property pattern() As String
        Get
            Return Me.patternField
        End Get
        Set
            Me.patternField = value
        End Set
    End Property
    
    Public Property serial() As String
        Get
            Return Me.serialField
        End Get
        Set
            Me.serialField = value
        End Set
    End Property
    
    Public Property convert() As Boolean
        Get
            Return Me.convertField
        End Get
        Set
            Me.convertField = value
        End Set
    End Property
End Class

''' <summary>
''' Adds one member to HiloInvoice. A plain HiloInvoice serializes with no fkey element, while this
''' subtype carries it after the inherited members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class HiloInvoiceAdj
    Inherits HiloInvoice
    
    ''' <summary>
    ''' This member exists only on the subtype. To send it, a caller must create a HiloInvoiceAdj,
    ''' because a base HiloInvoice has nowhere to store it.
    ''' </summary>
    Private fkeyField As String
    
    Public Property fkey() As String
        Get
            Return Me.fkeyField
        End Get
        Set
            Me.fkeyField = value
        End Set
    End Property
End Class

''' <summary>
''' One element of InfoSearchInvoice.result. All its members are Strings, so nothing in this class
''' checks or converts its statuses and dates.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class ResultInfoSearchInvoice
    
    Private supplierTaxCodeField As String
    
    Private invoiceNoField As String
    
    Private reservationCodeField As String
    
    ''' <summary>
    ''' issueDate is kept as text, unlike a DateTime, so its format is whatever the reply contained.
    ''' </summary>
    Private issueDateField As String
    
    ''' <summary>
    ''' status and exchangeStatus are free-form Strings with no enumeration behind them. Comparisons
    ''' against expected values are plain text comparisons.
    ''' </summary>
    Private statusField As String
    
    Private exchangeStatusField As String
    
    Private exchangeDesField As String
    
    ''' <summary>
    ''' The element name here is codeOfTax, while InvResultModels uses TaxOfCode. The two names
    ''' differ in word order and case, so they bind to different XML elements.
    ''' </summary>
    Private codeOfTaxField As String
    
    Public Property supplierTaxCode() As String
        Get
            Return Me.supplierTaxCodeField
        End Get
        Set
            Me.supplierTaxCodeField = value
        End Set
    End Property
    
    Public Property invoiceNo() As String
        Get
            Return Me.invoiceNoField
        End Get
        Set
            Me.invoiceNoField = value
        End Set
    End Property
    
    Public Property reservationCode() As String
        Get
            Return Me.reservationCodeField
        End Get
        Set
            Me.reservationCodeField = value
        End Set
    End Property
    
    Public Property issueDate() As String
        Get
            Return Me.issueDateField
        End Get
        Set
            Me.issueDateField = value
        End Set
    End Property
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    Public Property exchangeStatus() As String
        Get
            Return Me.exchangeStatusField
        End Get
        Set
            Me.exchangeStatusField = value
        End Set
    End Property
    
    Public Property exchangeDes() As String
        Get
            Return Me.exchangeDesField
        End Get
        Set
            Me.exchangeDesField = value
        End Set
    End Property
    
    Public Property codeOfTax() As String
        Get
            Return Me.codeOfTaxField
        End Get
        Set
            Me.codeOfTaxField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a search reply: scalar status fields plus an array of ResultInfoSearchInvoice entries.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class InfoSearchInvoice
    
    ''' <summary>
    ''' errorCode is a String rather than a number, so comparisons against it are text comparisons,
    ''' and a value such as 0 must be compared as the string "0".
    ''' </summary>
    Private errorCodeField As String
    
    Private descriptionField As String
    
    Private transactionUuidField As String
    
    ''' <summary>
    ''' Serialized as a result wrapper holding ResultInfoSearchInvoice children. A reply without it
    ''' leaves Nothing rather than an empty array.
    ''' </summary>
    Private resultField() As ResultInfoSearchInvoice
    
    Public Property errorCode() As String
        Get
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
        End Set
    End Property
    
    Public Property description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    Public Property transactionUuid() As String
        Get
            Return Me.transactionUuidField
        End Get
        Set
            Me.transactionUuidField = value
        End Set
    End Property
    
    Public Property result() As ResultInfoSearchInvoice()
        Get
            Return Me.resultField
        End Get
        Set
            Me.resultField = value
        End Set
    End Property
End Class

''' <summary>
''' Used as the single result object inside Ketqua. Every member is a String and is omitted when
''' Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class thongtinhoadon
    
    Private supplierTaxCodeField As String
    
    Private invoiceNoField As String
    
    ''' <summary>
    ''' The name here is transactionID, not transactionUuid as in InvoiceInfo and InfoSearchInvoice,
    ''' so the element names differ and values do not carry across automatically.
    ''' </summary>
    Private transactionIDField As String
    
    Private reservationCodeField As String
    
    ''' <summary>
    ''' Stored and returned unchanged. Nothing in this class computes or checks it against the other
    ''' members.
    ''' </summary>
    Private hashStringField As String
    
    Private buyerTaxCodeField As String
    
    Private contractNoField As String
    
    Private contractIdField As String
    
    Private customerIdField As String
    
    ''' <summary>
    ''' Yet another buyerIdNo, independent of the members with the same name in InvoiceInfo and
    ''' BuyerInfo.
    ''' </summary>
    Private buyerIdNoField As String
    
    Public Property supplierTaxCode() As String
        Get
            Return Me.supplierTaxCodeField
        End Get
        Set
            Me.supplierTaxCodeField = value
        End Set
    End Property
    
    Public Property invoiceNo() As String
        Get
            Return Me.invoiceNoField
        End Get
        Set
            Me.invoiceNoField = value
        End Set
    End Property
    
    Public Property transactionID() As String
        Get
            Return Me.transactionIDField
        End Get
        Set
            Me.transactionIDField = value
        End Set
    End Property
    
    Public Property reservationCode() As String
        Get
            Return Me.reservationCodeField
        End Get
        Set
            Me.reservationCodeField = value
        End Set
    End Property
    
    Public Property hashString() As String
        Get
            Return Me.hashStringField
        End Get
        Set
            Me.hashStringField = value
        End Set
    End Property
    
    Public Property buyerTaxCode() As String
        Get
            Return Me.buyerTaxCodeField
        End Get
        Set
            Me.buyerTaxCodeField = value
        End Set
    End Property
    
    Public Property contractNo() As String
        Get
            Return Me.contractNoField
        End Get
        Set
            Me.contractNoField = value
        End Set
    End Property
    
    Public Property contractId() As String
        Get
            Return Me.contractIdField
        End Get
        Set
            Me.contractIdField = value
        End Set
    End Property
    
    Public Property customerId() As String
        Get
            Return Me.customerIdField
        End Get
        Set
            Me.customerIdField = value
        End Set
    End Property
    
    Public Property buyerIdNo() As String
        Get
            Return Me.buyerIdNoField
        End Get
        Set
            Me.buyerIdNoField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a reply with one thongtinhoadon result, unlike InfoSearchInvoice, whose result is an
''' array. Code that reads both must handle the two shapes separately.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class Ketqua
    
    Private errorCodeField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Nothing until a result is assigned or deserialized, so readers must check it before reaching
    ''' into its members.
    ''' </summary>
    Private resultField As thongtinhoadon
    
    Private requestContentField As String
    
    Private fileNameField As String
    
    ''' <summary>
    ''' A String here, but a Boolean in InvoiceInfo. Moving the value between the two needs an
    ''' explicit conversion.
    ''' </summary>
    Private paymentStatusField As String
    
    Private fileToBytesField() As Byte
    
    Public Property errorCode() As String
        Get
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
        End Set
    End Property
    
    Public Property description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    Public Property result() As thongtinhoadon
        Get
            Return Me.resultField
        End Get
        Set
            Me.resultField = value
        End Set
    End Property
    
    Public Property requestContent() As String
        Get
            Return Me.requestContentField
        End Get
        Set
            Me.requestContentField = value
        End Set
    End Property
    
    Public Property fileName() As String
        Get
            Return Me.fileNameField
        End Get
        Set
            Me.fileNameField = value
        End Set
    End Property
    
    Public Property paymentStatus() As String
        Get
            Return Me.paymentStatusField
        End Get
        Set
            Me.paymentStatusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType base64Binary makes XmlSerializer write the byte array as one element of base64 text
    ''' and decode it back on reading. A 3-byte array, for example, becomes 4 base64 characters.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property fileToBytes() As Byte()
        Get
            Return Me.fileToBytesField
        End Get
        Set
            Me.fileToBytesField = value
        End Set
    End Property
End Class

''' <summary>
''' Every member is a String with no validation. The capitalized property names UserPass, CodeTax,
''' APILink and UID become case-sensitive element names exactly as written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class UserInfo
    
    ''' <summary>
    ''' Stored and returned exactly as given. Serializing a UserInfo writes this value out alongside
    ''' the other members.
    ''' </summary>
    Private userPassField As String
    
    Private codeTaxField As String
    
    ''' <summary>
    ''' Independent of InvoiceInfo.templateCode. Setting one does not fill the other.
    ''' </summary>
    Private templateCodeField As String
    
    Private aPILinkField As String
    
    Private uIDField As String
    
    Public Property UserPass() As String
        Get
            Return Me.userPassField
        End Get
        Set
            Me.userPassField = value
        End Set
    End Property
    
    Public Property CodeTax() As String
        Get
            Return Me.codeTaxField
        End Get
        Set
            Me.codeTaxField = value
        End Set
    End Property
    
    Public Property templateCode() As String
        Get
            Return Me.templateCodeField
        End Get
        Set
            Me.templateCodeField = value
        End Set
    End Property
    
    Public Property APILink() As String
        Get
            Return Me.aPILinkField
        End Get
        Set
            Me.aPILinkField = value
        End Set
    End Property
    
    Public Property UID() As String
        Get
            Return Me.uIDField
        End Get
        Set
            Me.uIDField = value
        End Set
    End Property
End Class

''' <summary>
''' One entry of commonInvoiceInput.metadata, which pairs a tag and a label with a value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class metadata
    
    Private keyTagField As String
    
    ''' <summary>
    ''' Only stringValue carries a value. Whatever valueType names, the value itself travels as
    ''' text, and any conversion is left to the reader.
    ''' </summary>
    Private valueTypeField As String
    
    Private keyLabelField As String
    
    Private stringValueField As String
    
    Public Property keyTag() As String
        Get
            Return Me.keyTagField
        End Get
        Set
            Me.keyTagField = value
        End Set
    End Property
    
    Public Property valueType() As String
        Get
            Return Me.valueTypeField
        End Get
        Set
            Me.valueTypeField = value
        End Set
    End Property
    
    Public Property keyLabel() As String
        Get
            Return Me.keyLabelField
        End Get
        Set
            Me.keyLabelField = value
        End Set
    End Property
    
    Public Property stringValue() As String
        Get
            Return Me.stringValueField
        End Get
        Set
            Me.stringValueField = value
        End Set
    End Property
End Class

''' <summary>
''' One entry of commonInvoiceInput.taxBreakdowns. Nothing here computes its numbers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class TaxBreakdowns
    
    ''' <summary>
    ''' An Integer, so only whole percentages fit. A rate of 10 is stored as is, but 8.5 cannot be
    ''' represented without changing this type.
    ''' </summary>
    Private taxPercentageField As Integer
    
    Private taxableAmountField As Double
    
    ''' <summary>
    ''' Stored, not derived. Setting taxableAmount to 200000 and taxPercentage to 10 leaves
    ''' taxAmount at 0 until a caller assigns 20000 to it.
    ''' </summary>
    Private taxAmountField As Double
    
    Public Property taxPercentage() As Integer
        Get
            Return Me.taxPercentageField
        End Get
        Set
            Me.taxPercentageField = value
        End Set
    End Property
    
    Public Property taxableAmount() As Double
        Get
            Return Me.taxableAmountField
        End Get
        Set
            Me.taxableAmountField = value
        End Set
    End Property
    
    Public Property taxAmount() As Double
        Get
            Return Me.taxAmountField
        End Get
        Set
            Me.taxAmountField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the invoice totals as separate stored numbers. No member is derived from another, and none
''' is derived from itemInfo or taxBreakdowns.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class SummarizeInfo
    
    ''' <summary>
    ''' A Double, like the other amounts. Fractional values are binary approximations, and
    ''' XmlSerializer writes them in round-trip form, so 0.1 + 0.2 is written as 0.30000000000000004
    ''' unless rounded first.
    ''' </summary>
    Private sumOfTotalLineAmountWithoutTaxField As Double
    
    ''' <summary>
    ''' Distinct from sumOfTotalLineAmountWithoutTax. Two lines of 100000 and 50000 give 150000 in
    ''' either member only if the caller sums the lines and assigns the result to each member.
    ''' </summary>
    Private totalAmountWithoutTaxField As Double
    
    Private totalTaxAmountField As Double
    
    ''' <summary>
    ''' Not computed from totalAmountWithoutTax plus totalTaxAmount. For example, with 150000 and
    ''' 15000, this holds 165000 only if the caller sets it.
    ''' </summary>
    Private totalAmountWithTaxField As Double
    
    ''' <summary>
    ''' A text form of the total that is never regenerated here. After totalAmountWithTax changes,
    ''' this keeps its old text until it is reassigned.
    ''' </summary>
    Private totalAmountWithTaxInWordsField As String
    
    ''' <summary>
    ''' discountAmount, settlementDiscountAmount and totalAmountAfterDiscount are independent. The
    ''' after-discount total is not recomputed when a discount changes.
    ''' </summary>
    Private discountAmountField As Double
    
    Private settlementDiscountAmountField As Double
    
    Private totalAmountAfterDiscountField As Double
    
    ''' <summary>
    ''' A single whole-number percentage for the invoice. When lines use different rates, this value
    ''' is not checked against ItemInfo.taxPercentage or taxBreakdowns.
    ''' </summary>
    Private taxPercentageField As Integer
    
    Public Property sumOfTotalLineAmountWithoutTax() As Double
        Get
            Return Me.sumOfTotalLineAmountWithoutTaxField
        End Get
        Set
            Me.sumOfTotalLineAmountWithoutTaxField = value
        End Set
    End Property
    
    Public Property totalAmountWithoutTax() As Double
        Get
            Return Me.totalAmountWithoutTaxField
        End Get
        Set
            Me.totalAmountWithoutTaxField = value
        End Set
    End Property
    
    Public Property totalTaxAmount() As Double
        Get
            Return Me.totalTaxAmountField
        End Get
        Set
            Me.totalTaxAmountField = value
        End Set
    End Property
    
    Public Property totalAmountWithTax() As Double
        Get
            Return Me.totalAmountWithTaxField
        End Get
        Set
            Me.totalAmountWithTaxField = value
        End Set
    End Property
    
    Public Property totalAmountWithTaxInWords() As String
        Get
            Return Me.totalAmountWithTaxInWordsField
        End Get
        Set
            Me.totalAmountWithTaxInWordsField = value
        End Set
    End Property
    
    Public Property discountAmount() As Double
        Get
            Return Me.discountAmountField
        End Get
        Set
            Me.discountAmountField = value
        End Set
    End Property
    
    Public Property settlementDiscountAmount() As Double
        Get
            Return Me.settlementDiscountAmountField
        End Get
        Set
            Me.settlementDiscountAmountField = value
        End Set
    End Property
    
    Public Property totalAmountAfterDiscount() As Double
        Get
            Return Me.totalAmountAfterDiscountField
        End Get
        Set
            Me.totalAmountAfterDiscountField = value
        End Set
    End Property
    
    Public Property taxPercentage() As Integer
        Get
            Return Me.taxPercentageField
        End Get
        Set
            Me.taxPercentageField = value
        End Set
    End Property
End Class

''' <summary>
''' One line of commonInvoiceInput.itemInfo. Its amounts are stored values, so quantities, prices
''' and totals stay consistent only if the caller keeps them so.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class ItemInfo
    
    ''' <summary>
    ''' Serialized even when 0, because it is an Integer, and no uniqueness or ordering rule is
    ''' enforced here.
    ''' </summary>
    Private lineNumberField As Integer
    
    ''' <summary>
    ''' An Integer that defaults to 0 and is always written, so an unset value cannot be told apart
    ''' from an explicit 0 on the receiving side.
    ''' </summary>
    Private selectionField As Integer
    
    Private itemCodeField As String
    
    Private itemNameField As String
    
    Private unitNameField As String
    
    ''' <summary>
    ''' unitPrice and quantity are Doubles, so fractional quantities such as 1.5 are allowed.
    ''' </summary>
    Private unitPriceField As Double
    
    Private quantityField As Double
    
    ''' <summary>
    ''' Not computed from unitPrice and quantity. A price of 25000 with quantity 3 yields 75000 here
    ''' only when the caller assigns it.
    ''' </summary>
    Private itemTotalAmountWithoutTaxField As Double
    
    Private itemTotalAmountWithTaxField As Double
    
    Private itemTotalAmountAfterDiscountField As Double
    
    ''' <summary>
    ''' A whole-number percentage, as in TaxBreakdowns and SummarizeInfo. The line's taxAmount is
    ''' stored separately and not derived from it.
    ''' </summary>
    Private taxPercentageField As Integer
    
    Private taxAmountField As Double
    
    ''' <summary>
    ''' discount, discount2 and itemDiscount are three separate Doubles. None is derived from the
    ''' others or applied to itemTotalAmountAfterDiscount.
    ''' </summary>
    Private discountField As Double
    
    Private discount2Field As Double
    
    Private itemDiscountField As Double
    
    ''' <summary>
    ''' A Boolean, so it is always written and is false unless set.
    ''' </summary>
    Private isIncreaseItemField As Boolean
    
    Private itemNoteField As String
    
    Private batchNoField As String
    
    ''' <summary>
    ''' The expiry date is a String, so its text format passes through unchecked.
    ''' </summary>
    Private expDateField As String
    
    Public Property lineNumber() As Integer
        Get
            Return Me.lineNumberField
        End Get
        Set
            Me.lineNumberField = value
        End Set
    End Property
    
    Public Property selection() As Integer
        Get
            Return Me.selectionField
        End Get
        Set
            Me.selectionField = value
        End Set
    End Property
    
    Public Property itemCode() As String
        Get
            Return Me.itemCodeField
        End Get
        Set
            Me.itemCodeField = value
        End Set
    End Property
    
    Public Property itemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
        End Set
    End Property
    
    Public Property unitName() As String
        Get
            Return Me.unitNameField
        End Get
        Set
            Me.unitNameField = value
        End Set
    End Property
    
    Public Property unitPrice() As Double
        Get
            Return Me.unitPriceField
        End Get
        Set
            Me.unitPriceField = value
        End Set
    End Property
    
    Public Property quantity() As Double
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    Public Property itemTotalAmountWithoutTax() As Double
        Get
            Return Me.itemTotalAmountWithoutTaxField
        End Get
        Set
            Me.itemTotalAmountWithoutTaxField = value
        End Set
    End Property
    
    Public Property itemTotalAmountWithTax() As Double
        Get
            Return Me.itemTotalAmountWithTaxField
        End Get
        Set
            Me.itemTotalAmountWithTaxField = value
        End Set
    End Property
    
    Public Property itemTotalAmountAfterDiscount() As Double
        Get
            Return Me.itemTotalAmountAfterDiscountField
        End Get
        Set
            Me.itemTotalAmountAfterDiscountField = value
        End Set
    End Property
    
    Public Property taxPercentage() As Integer
        Get
            Return Me.taxPercentageField
        End Get
        Set
            Me.taxPercentageField = value
        End Set
    End Property
    
    Public Property taxAmount() As Double
        Get
            Return Me.taxAmountField
        End Get
        Set
            Me.taxAmountField = value
        End Set
    End Property
    
    Public Property discount() As Double
        Get
            Return Me.discountField
        End Get
        Set
            Me.discountField = value
        End Set
    End Property
    
    Public Property discount2() As Double
        Get
            Return Me.discount2Field
        End Get
        Set
            Me.discount2Field = value
        End Set
    End Property
    
    Public Property itemDiscount() As Double
        Get
            Return Me.itemDiscountField
        End Get
        Set
            Me.itemDiscountField = value
        End Set
    End Property
    
    Public Property isIncreaseItem() As Boolean
        Get
            Return Me.isIncreaseItemField
        End Get
        Set
            Me.isIncreaseItemField = value
        End Set
    End Property
    
    Public Property itemNote() As String
        Get
            Return Me.itemNoteField
        End Get
        Set
            Me.itemNoteField = value
        End Set
    End Property
    
    Public Property batchNo() As String
        Get
            Return Me.batchNoField
        End Get
        Set
            Me.batchNoField = value
        End Set
    End Property
    
    Public Property expDate() As String
        Get
            Return Me.expDateField
        End Get
        Set
            Me.expDateField = value
        End Set
    End Property
End Class

''' <summary>
''' Declares no members, so any instance serializes as an empty element, and setting deliveryInfo to
''' Nothing is the only way to omit it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class cls_deliveryInfo
End Class

''' <summary>
''' One entry of commonInvoiceInput.payments. Each array entry becomes one cls_payments element
''' holding its single member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class cls_payments
    
    Private paymentMethodNameField As String
    
    Public Property paymentMethodName() As String
        Get
            Return Me.paymentMethodNameField
        End Get
        Set
            Me.paymentMethodNameField = value
        End Set
    End Property
End Class

''' <summary>
''' All members are Strings, each omitted when Nothing, and none is checked.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class SellerInfo
    
    Private sellerLegalNameField As String
    
    ''' <summary>
    ''' Stored as text, so leading zeros and separators in a tax code are kept exactly as entered.
    ''' </summary>
    Private sellerTaxCodeField As String
    
    Private sellerAddressLineField As String
    
    Private sellerPhoneNumberField As String
    
    Private sellerEmailField As String
    
    Private sellerBankNameField As String
    
    Private sellerBankAccountField As String
    
    Public Property sellerLegalName() As String
        Get
            Return Me.sellerLegalNameField
        End Get
        Set
            Me.sellerLegalNameField = value
        End Set
    End Property
    
    Public Property sellerTaxCode() As String
        Get
            Return Me.sellerTaxCodeField
        End Get
        Set
            Me.sellerTaxCodeField = value
        End Set
    End Property
    
    Public Property sellerAddressLine() As String
        Get
            Return Me.sellerAddressLineField
        End Get
        Set
            Me.sellerAddressLineField = value
        End Set
    End Property
    
    Public Property sellerPhoneNumber() As String
        Get
            Return Me.sellerPhoneNumberField
        End Get
        Set
            Me.sellerPhoneNumberField = value
        End Set
    End Property
    
    Public Property sellerEmail() As String
        Get
            Return Me.sellerEmailField
        End Get
        Set
            Me.sellerEmailField = value
        End Set
    End Property
    
    Public Property sellerBankName() As String
        Get
            Return Me.sellerBankNameField
        End Get
        Set
            Me.sellerBankNameField = value
        End Set
    End Property
    
    Public Property sellerBankAccount() As String
        Get
            Return Me.sellerBankAccountField
        End Get
        Set
            Me.sellerBankAccountField = value
        End Set
    End Property
End Class

''' <summary>
''' Buyer members are all Strings except buyerNotGetInvoice. Each String member is omitted when
''' Nothing and written as an empty element when set to an empty string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class BuyerInfo
    
    Private buyerNameField As String
    
    Private buyerLegalNameField As String
    
    Private buyerTaxCodeField As String
    
    Private buyerAddressLineField As String
    
    Private buyerPhoneNumberField As String
    
    Private buyerEmailField As String
    
    Private buyerIdNoField As String
    
    Private buyerIdTypeField As String
    
    Private buyerBankNameField As String
    
    Private buyerBankAccountField As String
    
    ''' <summary>
    ''' An Integer, so it is always written, as 0 when unset. It is independent of
    ''' InvoiceInfo.cusGetInvoiceRight, which is a Boolean.
    ''' </summary>
    Private buyerNotGetInvoiceField As Integer
    
    Private buyerCodeField As String
    
    Private buyerBudgetCodeField As String
    
    Private buyerFaxNumberField As String
    
    Private buyerDistrictNameField As String
    
    Private buyerCityNameField As String
    
    ''' <summary>
    ''' A free-form String, so no list of country codes is enforced here.
    ''' </summary>
    Private buyerCountryCodeField As String
    
    Public Property buyerName() As String
        Get
            Return Me.buyerNameField
        End Get
        Set
            Me.buyerNameField = value
        End Set
    End Property
    
    Public Property buyerLegalName() As String
        Get
            Return Me.buyerLegalNameField
        End Get
        Set
            Me.buyerLegalNameField = value
        End Set
    End Property
    
    Public Property buyerTaxCode() As String
        Get
            Return Me.buyerTaxCodeField
        End Get
        Set
            Me.buyerTaxCodeField = value
        End Set
    End Property
    
    Public Property buyerAddressLine() As String
        Get
            Return Me.buyerAddressLineField
        End Get
        Set
            Me.buyerAddressLineField = value
        End Set
    End Property
    
    Public Property buyerPhoneNumber() As String
        Get
            Return Me.buyerPhoneNumberField
        End Get
        Set
            Me.buyerPhoneNumberField = value
        End Set
    End Property
    
    Public Property buyerEmail() As String
        Get
            Return Me.buyerEmailField
        End Get
        Set
            Me.buyerEmailField = value
        End Set
    End Property
    
    Public Property buyerIdNo() As String
        Get
            Return Me.buyerIdNoField
        End Get
        Set
            Me.buyerIdNoField = value
        End Set
    End Property
    
    Public Property buyerIdType() As String
        Get
            Return Me.buyerIdTypeField
        End Get
        Set
            Me.buyerIdTypeField = value
        End Set
    End Property
    
    Public Property buyerBankName() As String
        Get
            Return Me.buyerBankNameField
        End Get
        Set
            Me.buyerBankNameField = value
        End Set
    End Property
    
    Public Property buyerBankAccount() As String
        Get
            Return Me.buyerBankAccountField
        End Get
        Set
            Me.buyerBankAccountField = value
        End Set
    End Property
    
    Public Property buyerNotGetInvoice() As Integer
        Get
            Return Me.buyerNotGetInvoiceField
        End Get
        Set
            Me.buyerNotGetInvoiceField = value
        End Set
    End Property
    
    Public Property buyerCode() As String
        Get
            Return Me.buyerCodeField
        End Get
        Set
            Me.buyerCodeField = value
        End Set
    End Property
    
    Public Property buyerBudgetCode() As String
        Get
            Return Me.buyerBudgetCodeField
        End Get
        Set
            Me.buyerBudgetCodeField = value
        End Set
    End Property
    
    Public Property buyerFaxNumber() As String
        Get
            Return Me.buyerFaxNumberField
        End Get
        Set
            Me.buyerFaxNumberField = value
        End Set
    End Property
    
    Public Property buyerDistrictName() As String
        Get
            Return Me.buyerDistrictNameField
        End Get
        Set
            Me.buyerDistrictNameField = value
        End Set
    End Property
    
    Public Property buyerCityName() As String
        Get
            Return Me.buyerCityNameField
        End Get
        Set
            Me.buyerCityNameField = value
        End Set
    End Property
    
    Public Property buyerCountryCode() As String
        Get
            Return Me.buyerCountryCodeField
        End Get
        Set
            Me.buyerCountryCodeField = value
        End Set
    End Property
End Class

End Namespace
