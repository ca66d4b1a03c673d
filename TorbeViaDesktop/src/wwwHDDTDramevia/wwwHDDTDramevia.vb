' Declares the data shapes that an XML web-service client reads and writes, plus the
' event-argument types that hand back the results of its asynchronous calls. Each data class is a
' set of public properties over private backing fields with no logic of its own. XmlSerializer
' maps each property to a child element with exactly the same name, in the order the properties
' are declared. OriginalInvoiceData is the largest shape: it nests arrays of OriginalInvoiceDetail
' and TaxRateInfo plus one OptionUserDefined, while M_ResultDrameviaInvoice nests one
' M_CustomData. The three completed-event classes hold a results array and expose its first
' element through Result, which first raises any stored error or cancellation. No state is shared
' between instances; every value lives only in the object that holds it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwHDDTDramevia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class M_FileHD
        
        ''' <summary>
        ''' Carries four text values and no behaviour; it is the type that
        ''' DownloadHDCompletedEventArgs.Result casts to. None of its properties is marked nullable,
        ''' so a property left as Nothing is left out of the written XML entirely. On reading, a
        ''' missing element leaves the property Nothing, so callers need a Nothing check before
        ''' using any of them, Data included.
        ''' </summary>
        Private transactionIDField As String
        
        ''' <summary>
        ''' Data is held as one string, so any structure or encoding inside it is the caller's to
        ''' interpret. The serializer treats Nothing and an empty string differently: Nothing drops
        ''' the element, while an empty string writes an empty element. Reading that empty element
        ''' back yields an empty string, not Nothing.
        ''' </summary>
        Private dataField As String
        
        ''' <summary>
        ''' ErrDes and ErrorCode are independent fields. Nothing in this class sets one from the
        ''' other or checks that a description accompanies a code, so both, either or neither can be
        ''' filled.
        ''' </summary>
        Private errDesField As String
        
        ''' <summary>
        ''' The code is kept as text rather than a number, so comparisons are string comparisons:
        ''' "0" and "00" are different values here. A numeric test needs an explicit parse by the
        ''' caller.
        ''' </summary>
        Private errorCodeField As String
        
        ''' <summary>
        ''' The same TransactionID name and String type appear on M_CustomData and
        ''' M_ResultDrameviaInvoice. These classes hold separate copies, and no code here keeps them
        ''' equal.
        ''' </summary>
        Public Property TransactionID() As String
            Get
                Return Me.transactionIDField
            End Get
            Set
                Me.transactionIDField = value
            End Set
        End Property
        
        Public Property Data() As String
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        Public Property ErrDes() As String
            Get
                Return Me.errDesField
            End Get
            Set
                Me.errDesField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class M_CustomData
        
        ''' <summary>
        ''' Both members are strings. When the reply has no CustomData element, the property on
        ''' M_ResultDrameviaInvoice is Nothing rather than an empty instance.
        ''' </summary>
        Private transactionIDField As String
        
        ''' <summary>
        ''' Holds two strings that travel as the CustomData child of M_ResultDrameviaInvoice. When
        ''' written, it becomes a CustomData element whose children are TransactionID and then
        ''' InvNo, following the order the properties are declared in.
        ''' </summary>
        Private invNoField As String
        
        Public Property TransactionID() As String
            Get
                Return Me.transactionIDField
            End Get
            Set
                Me.transactionIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' InvNo also exists directly on M_ResultDrameviaInvoice, so a reply can carry two invoice
        ''' numbers. The classes store whatever arrives in each place and never compare them.
        ''' </summary>
        Public Property InvNo() As String
            Get
                Return Me.invNoField
            End Get
            Set
                Me.invNoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class M_ResultDrameviaInvoice
        
        ''' <summary>
        ''' Holds the values returned for an uploaded invoice, as cast by
        ''' UploadInvoiceCompletedEventArgs.Result. Nine of its eleven properties are strings,
        ''' InvDate is a nullable date and CustomData is a nested object, so every member can come
        ''' back as Nothing when its element is absent. Reading code should test ErrorCode and each
        ''' needed field instead of assuming a filled result.
        ''' </summary>
        Private refIDField As String
        
        Private transactionIDField As String
        
        Private invTemplateNoField As String
        
        Private invSeriesField As String
        
        Private invNoField As String
        
        Private invCodeField As String
        
        ''' <summary>
        ''' Nullable, so an absent or nil date becomes Nothing. Reading .Value while HasValue is
        ''' False throws InvalidOperationException. Use HasValue first, or GetValueOrDefault, which
        ''' gives Date.MinValue.
        ''' </summary>
        Private invDateField As System.Nullable(Of Date)
        
        Private errorCodeField As String
        
        ''' <summary>
        ''' A reference to one M_CustomData instance. The setter stores the reference it is given,
        ''' so later changes made through either reference show in both places.
        ''' </summary>
        Private customDataField As M_CustomData
        
        Private bodyField As String
        
        Private responseContentField As String
        
        Public Property RefID() As String
            Get
                Return Me.refIDField
            End Get
            Set
                Me.refIDField = value
            End Set
        End Property
        
        Public Property TransactionID() As String
            Get
                Return Me.transactionIDField
            End Get
            Set
                Me.transactionIDField = value
            End Set
        End Property
        
        Public Property InvTemplateNo() As String
            Get
                Return Me.invTemplateNoField
            End Get
            Set
                Me.invTemplateNoField = value
            End Set
        End Property
        
        Public Property InvSeries() As String
            Get
                Return Me.invSeriesField
            End Get
            Set
                Me.invSeriesField = value
            End Set
        End Property
        
        Public Property InvNo() As String
            Get
                Return Me.invNoField
            End Get
            Set
                Me.invNoField = value
            End Set
        End Property
        
        Public Property InvCode() As String
            Get
                Return Me.invCodeField
            End Get
            Set
                Me.invCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable True changes how Nothing is written: instead of dropping the element, the
        ''' serializer writes an empty InvDate element carrying xsi:nil="true". On reading, both
        ''' that nil form and a missing element leave the property Nothing, and a present value is
        ''' parsed as an xs:dateTime.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvDate() As System.Nullable(Of Date)
            Get
                Return Me.invDateField
            End Get
            Set
                Me.invDateField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CustomData carries no IsNullable flag, so assigning Nothing omits the element entirely
        ''' on writing. Reading an empty CustomData element produces an instance whose two strings
        ''' are both Nothing, which differs from the property itself being Nothing.
        ''' </summary>
        Public Property CustomData() As M_CustomData
            Get
                Return Me.customDataField
            End Get
            Set
                Me.customDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Body and responseContent are free text stored without parsing, so any markup inside them
        ''' is the caller's to handle. When written, the serializer escapes characters such as &lt;
        ''' and &amp; in the element text.
        ''' </summary>
        Public Property Body() As String
            Get
                Return Me.bodyField
            End Get
            Set
                Me.bodyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The lowercase name is part of the wire format. The element name is taken from the
        ''' property name as spelled, and XML names are case-sensitive. Renaming this to
        ''' ResponseContent would stop it matching a responseContent element and leave it Nothing
        ''' after reading.
        ''' </summary>
        Public Property responseContent() As String
            Get
                Return Me.responseContentField
            End Get
            Set
                Me.responseContentField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class OptionUserDefined
        
        ''' <summary>
        ''' Groups one currency string and eight decimal-place settings, all stored as text. Nothing
        ''' here converts or range-checks them, so a caller that uses them for rounding must parse
        ''' each one and handle Nothing or non-numeric text itself. It reaches the XML as the
        ''' OptionUserDefined child of OriginalInvoiceData.
        ''' </summary>
        Private mainCurrencyField As String
        
        ''' <summary>
        ''' Example: with "2" here, Integer.Parse gives 2, and Math.Round(12.345D, 2) then gives
        ''' 12.34 under the default round-half-to-even rule. With Nothing or "two", Integer.Parse
        ''' throws, so the string form pushes validation onto every reader of these settings.
        ''' </summary>
        Private amountDecimalDigitsField As String
        
        Private amountOCDecimalDigitsField As String
        
        Private unitPriceOCDecimalDigitsField As String
        
        Private unitPriceDecimalDigitsField As String
        
        Private quantityDecimalDigitsField As String
        
        Private coefficientDecimalDigitsField As String
        
        Private exchangRateDecimalDigitsField As String
        
        Private clockDecimalDigitsField As String
        
        ''' <summary>
        ''' MainCurrency is plain text and is not checked against any list of codes. An empty string
        ''' and Nothing are both accepted; only Nothing drops the element on writing.
        ''' </summary>
        Public Property MainCurrency() As String
            Get
                Return Me.mainCurrencyField
            End Get
            Set
                Me.mainCurrencyField = value
            End Set
        End Property
        
        Public Property AmountDecimalDigits() As String
            Get
                Return Me.amountDecimalDigitsField
            End Get
            Set
                Me.amountDecimalDigitsField = value
            End Set
        End Property
        
        Public Property AmountOCDecimalDigits() As String
            Get
                Return Me.amountOCDecimalDigitsField
            End Get
            Set
                Me.amountOCDecimalDigitsField = value
            End Set
        End Property
        
        Public Property UnitPriceOCDecimalDigits() As String
            Get
                Return Me.unitPriceOCDecimalDigitsField
            End Get
            Set
                Me.unitPriceOCDecimalDigitsField = value
            End Set
        End Property
        
        Public Property UnitPriceDecimalDigits() As String
            Get
                Return Me.unitPriceDecimalDigitsField
            End Get
            Set
                Me.unitPriceDecimalDigitsField = value
            End Set
        End Property
        
        Public Property QuantityDecimalDigits() As String
            Get
                Return Me.quantityDecimalDigitsField
            End Get
            Set
                Me.quantityDecimalDigitsField = value
            End Set
        End Property
        
        Public Property CoefficientDecimalDigits() As String
            Get
                Return Me.coefficientDecimalDigitsField
            End Get
            Set
                Me.coefficientDecimalDigitsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name follows this spelling exactly. Correcting the property name would break
        ''' matching with XML that uses this spelling, and the value would be left Nothing after
        ''' reading.
        ''' </summary>
        Public Property ExchangRateDecimalDigits() As String
            Get
                Return Me.exchangRateDecimalDigitsField
            End Get
            Set
                Me.exchangRateDecimalDigitsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other digit settings, ClockDecimalDigits is independent text: setting one has
        ''' no effect on any other. None of them is applied by this code to the numeric fields of
        ''' OriginalInvoiceData or OriginalInvoiceDetail.
        ''' </summary>
        Public Property ClockDecimalDigits() As String
            Get
                Return Me.clockDecimalDigitsField
            End Get
            Set
                Me.clockDecimalDigitsField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class TaxRateInfo
        
        ''' <summary>
        ''' One entry of the TaxRateInfo array on OriginalInvoiceData: a rate name as text plus two
        ''' optional amounts. The rate is kept as a name rather than a number, so no arithmetic
        ''' links the two amounts here.
        ''' </summary>
        Private vATRateNameField As String
        
        Private amountWithoutVATOCField As System.Nullable(Of Decimal)
        
        Private vATAmountOCField As System.Nullable(Of Decimal)
        
        Public Property VATRateName() As String
            Get
                Return Me.vATRateNameField
            End Get
            Set
                Me.vATRateNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Both amounts are nullable decimals marked IsNullable, so Nothing is written as an
        ''' xsi:nil element rather than dropped. A present value is written in invariant form:
        ''' 1234.5 goes out as 1234.5 even on a machine whose local decimal separator is a comma.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AmountWithoutVATOC() As System.Nullable(Of Decimal)
            Get
                Return Me.amountWithoutVATOCField
            End Get
            Set
                Me.amountWithoutVATOCField = value
            End Set
        End Property
        
        ''' <summary>
        ''' VATAmountOC is stored exactly as given. An AmountWithoutVATOC of 200 is stored and
        ''' written unchanged whether it is paired with a VATAmountOC of 20 or 25; no total or check
        ''' is derived in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property VATAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.vATAmountOCField
            End Get
            Set
                Me.vATAmountOCField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class OriginalInvoiceDetail
        
        ''' <summary>
        ''' One line of the OriginalInvoiceDetail array. Apart from two plain Integers and five text
        ''' fields, every number is a nullable decimal or integer marked IsNullable, so each can be
        ''' absent. The class holds each figure exactly as assigned and derives none of them.
        ''' </summary>
        Private itemTypeField As Integer
        
        ''' <summary>
        ''' LineNumber is a plain Integer, so it is always written, as 0 when never set. A missing
        ''' element on reading also leaves 0, so a real 0 and an absent value cannot be told apart.
        ''' Nothing here checks that line numbers are unique or consecutive across the array.
        ''' </summary>
        Private lineNumberField As Integer
        
        Private itemCodeField As String
        
        Private itemNameField As String
        
        Private unitNameField As String
        
        Private quantityField As System.Nullable(Of Decimal)
        
        Private unitPriceField As System.Nullable(Of Decimal)
        
        Private discountRateField As System.Nullable(Of Decimal)
        
        Private discountAmountOCField As System.Nullable(Of Decimal)
        
        Private discountAmountField As System.Nullable(Of Decimal)
        
        Private amountOCField As System.Nullable(Of Decimal)
        
        Private amountField As System.Nullable(Of Decimal)
        
        Private amountWithoutVATOCField As System.Nullable(Of Decimal)
        
        Private unitPriceAfterTaxField As System.Nullable(Of Decimal)
        
        Private amountAfterTaxField As System.Nullable(Of Decimal)
        
        Private taxReduction43AmountField As System.Nullable(Of Decimal)
        
        Private taxReduction43AmountOCField As System.Nullable(Of Decimal)
        
        Private vATRateNameField As String
        
        Private vATAmountOCField As System.Nullable(Of Decimal)
        
        Private vATAmountField As System.Nullable(Of Decimal)
        
        Private sortOrderField As System.Nullable(Of Integer)
        
        Private inventoryItemNoteField As String
        
        ''' <summary>
        ''' ItemType behaves like LineNumber as a non-nullable Integer. Because the setter stores
        ''' without checking, any value is accepted, negatives included.
        ''' </summary>
        Public Property ItemType() As Integer
            Get
                Return Me.itemTypeField
            End Get
            Set
                Me.itemTypeField = value
            End Set
        End Property
        
        Public Property LineNumber() As Integer
            Get
                Return Me.lineNumberField
            End Get
            Set
                Me.lineNumberField = value
            End Set
        End Property
        
        Public Property ItemCode() As String
            Get
                Return Me.itemCodeField
            End Get
            Set
                Me.itemCodeField = value
            End Set
        End Property
        
        Public Property ItemName() As String
            Get
                Return Me.itemNameField
            End Get
            Set
                Me.itemNameField = value
            End Set
        End Property
        
        Public Property UnitName() As String
            Get
                Return Me.unitNameField
            End Get
            Set
                Me.unitNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Quantity may be Nothing, which is written as xsi:nil. Decimal keeps fractional
        ''' quantities exactly: 0.125 stays 0.125 rather than becoming a binary approximation.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Quantity() As System.Nullable(Of Decimal)
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The figures are independent of each other. Setting Quantity to 3 and UnitPrice to 10.5
        ''' leaves AmountOC at whatever was assigned, not 31.5, and the serializer writes each value
        ''' as it stands. Keeping price, quantity and amounts consistent is the caller's job.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UnitPrice() As System.Nullable(Of Decimal)
            Get
                Return Me.unitPriceField
            End Get
            Set
                Me.unitPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DiscountRate, DiscountAmountOC and DiscountAmount are three separate values, and none is
        ''' computed from the others. No range is enforced, so a rate of 150 or -5 is stored as
        ''' readily as 10.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DiscountRate() As System.Nullable(Of Decimal)
            Get
                Return Me.discountRateField
            End Get
            Set
                Me.discountRateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DiscountAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.discountAmountOCField
            End Get
            Set
                Me.discountAmountOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DiscountAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.discountAmountField
            End Get
            Set
                Me.discountAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AmountOC and Amount form a pair, as do several other OC and non-OC fields on this line.
        ''' Each pair is stored side by side and never converted one into the other here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.amountOCField
            End Get
            Set
                Me.amountOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Amount() As System.Nullable(Of Decimal)
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AmountWithoutVATOC() As System.Nullable(Of Decimal)
            Get
                Return Me.amountWithoutVATOCField
            End Get
            Set
                Me.amountWithoutVATOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UnitPriceAfterTax() As System.Nullable(Of Decimal)
            Get
                Return Me.unitPriceAfterTaxField
            End Get
            Set
                Me.unitPriceAfterTaxField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AmountAfterTax() As System.Nullable(Of Decimal)
            Get
                Return Me.amountAfterTaxField
            End Get
            Set
                Me.amountAfterTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The TaxReduction43 pair follows the same pattern of two independent nullable decimals.
        ''' IsTaxReduction43 on OriginalInvoiceData is a separate flag, and nothing ties it to these
        ''' amounts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TaxReduction43Amount() As System.Nullable(Of Decimal)
            Get
                Return Me.taxReduction43AmountField
            End Get
            Set
                Me.taxReduction43AmountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TaxReduction43AmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.taxReduction43AmountOCField
            End Get
            Set
                Me.taxReduction43AmountOCField = value
            End Set
        End Property
        
        Public Property VATRateName() As String
            Get
                Return Me.vATRateNameField
            End Get
            Set
                Me.vATRateNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property VATAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.vATAmountOCField
            End Get
            Set
                Me.vATAmountOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property VATAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.vATAmountField
            End Get
            Set
                Me.vATAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike LineNumber, SortOrder is nullable: an unset order is written as xsi:nil and read
        ''' back as Nothing, so "no order" can be told apart from order 0. The array is serialized
        ''' in index order and is not sorted by this value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SortOrder() As System.Nullable(Of Integer)
            Get
                Return Me.sortOrderField
            End Get
            Set
                Me.sortOrderField = value
            End Set
        End Property
        
        Public Property InventoryItemNote() As String
            Get
                Return Me.inventoryItemNoteField
            End Get
            Set
                Me.inventoryItemNoteField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class OriginalInvoiceData
        
        ''' <summary>
        ''' Describes a full invoice: identifying text, dates, buyer and seller text, nullable
        ''' totals, an array of detail lines, an array of tax summaries and one OptionUserDefined
        ''' block. Every member is stored exactly as assigned. No total is recomputed from the
        ''' detail lines and no field is checked against another, so keeping sums, wording fields
        ''' and lines consistent is left to whoever fills the object.
        ''' </summary>
        Private refIDField As String
        
        Private invSeriesField As String
        
        Private invoiceNameField As String
        
        ''' <summary>
        ''' Unlike InvDate on M_ResultDrameviaInvoice, this field cannot hold Nothing. Its default is
        ''' Date.MinValue.
        ''' </summary>
        Private invDateField As Date
        
        Private currencyCodeField As String
        
        Private exchangeRateField As System.Nullable(Of Decimal)
        
        Private paymentMethodNameField As String
        
        Private referenceTypeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A plain Boolean, so it is always written as true or false and reads as False when its
        ''' element is missing.
        ''' </summary>
        Private isInvoiceSummaryField As Boolean
        
        Private orgInvoiceTypeField As System.Nullable(Of Integer)
        
        Private orgInvTemplateNoField As String
        
        Private orgInvSeriesField As String
        
        Private orgInvNoField As String
        
        Private orgInvDateField As System.Nullable(Of Date)
        
        Private invoiceNoteField As String
        
        Private sellerLegalNameField As String
        
        Private buyerLegalNameField As String
        
        Private buyerTaxCodeField As String
        
        Private buyerAddressField As String
        
        Private passportNumberField As String
        
        Private relatedUnitCodeField As String
        
        Private buyerCodeField As String
        
        Private buyerIDNumberField As String
        
        Private buyerPassportField As String
        
        Private buyerBudgetCodeField As String
        
        Private accountObjectIdentificationNumberField As String
        
        Private citizenIDNumberField As String
        
        Private buyerPhoneNumberField As String
        
        Private buyerEmailField As String
        
        Private buyerFullNameField As String
        
        Private buyerBankAccountField As String
        
        Private buyerBankNameField As String
        
        Private contactNameField As String
        
        Private discountRateField As System.Nullable(Of Decimal)
        
        Private totalAmountWithoutVATOCField As System.Nullable(Of Decimal)
        
        Private totalVATAmountOCField As System.Nullable(Of Decimal)
        
        Private totalDiscountAmountOCField As System.Nullable(Of Decimal)
        
        Private totalAmountOCField As System.Nullable(Of Decimal)
        
        Private totalAmountInWordsField As String
        
        ''' <summary>
        ''' Held as a raw array reference. The property returns and replaces this same array, so
        ''' editing an element of the returned array changes this object directly.
        ''' </summary>
        Private originalInvoiceDetailField() As OriginalInvoiceDetail
        
        ''' <summary>
        ''' Like the detail array, this may be Nothing, empty or filled. Nothing omits the wrapper
        ''' element on writing, while an empty array writes an empty TaxRateInfo wrapper with no
        ''' entries.
        ''' </summary>
        Private taxRateInfoField() As TaxRateInfo
        
        Private isInvoiceCalculatingMachineField As Boolean
        
        ''' <summary>
        ''' A single nested settings object. Nothing omits its element, and an assigned instance is
        ''' shared by reference rather than copied.
        ''' </summary>
        Private optionUserDefinedField As OptionUserDefined
        
        ''' <summary>
        ''' The template identifier is a nullable Guid. A present value is written in its
        ''' 36-character hyphenated text form, and Nothing becomes an xsi:nil element.
        ''' </summary>
        Private invoiceTemplateIDField As System.Nullable(Of System.Guid)
        
        Private customField8Field As String
        
        Private customField9Field As String
        
        Private customField10Field As String
        
        Private totalAmountField As System.Nullable(Of Decimal)
        
        Private totalAmountWithoutVATField As System.Nullable(Of Decimal)
        
        Private totalVATAmountField As System.Nullable(Of Decimal)
        
        Private totalDiscountAmountField As System.Nullable(Of Decimal)
        
        Private totalSaleAmountOCField As System.Nullable(Of Decimal)
        
        Private totalSaleAmountField As System.Nullable(Of Decimal)
        
        Private stockTotalAmountOCField As System.Nullable(Of Decimal)
        
        Private stockTotalAmountField As System.Nullable(Of Decimal)
        
        Private isTaxReductionField As System.Nullable(Of Boolean)
        
        Private taxReductionTypeField As System.Nullable(Of Integer)
        
        Private isTaxReduction43Field As System.Nullable(Of Boolean)
        
        Private totalAmountInWordsVNField As String
        
        Private totalAmountInWordsUnsignNormalVNField As String
        
        Private companyBranchBankNameField As String
        
        Private companyBankNameWithBranchField As String
        
        Public Property RefID() As String
            Get
                Return Me.refIDField
            End Get
            Set
                Me.refIDField = value
            End Set
        End Property
        
        Public Property InvSeries() As String
            Get
                Return Me.invSeriesField
            End Get
            Set
                Me.invSeriesField = value
            End Set
        End Property
        
        Public Property InvoiceName() As String
            Get
                Return Me.invoiceNameField
            End Get
            Set
                Me.invoiceNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This Date cannot be Nothing, so it is always written. An unset value goes out as
        ''' 0001-01-01T00:00:00, which a receiver sees as a real date unless the caller assigns one
        ''' first.
        ''' </summary>
        Public Property InvDate() As Date
            Get
                Return Me.invDateField
            End Get
            Set
                Me.invDateField = value
            End Set
        End Property
        
        Public Property CurrencyCode() As String
            Get
                Return Me.currencyCodeField
            End Get
            Set
                Me.currencyCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ExchangeRate is optional and independent of CurrencyCode. Nothing here requires a rate
        ''' for any currency, and nothing uses it to convert between the OC and non-OC totals.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ExchangeRate() As System.Nullable(Of Decimal)
            Get
                Return Me.exchangeRateField
            End Get
            Set
                Me.exchangeRateField = value
            End Set
        End Property
        
        Public Property PaymentMethodName() As String
            Get
                Return Me.paymentMethodNameField
            End Get
            Set
                Me.paymentMethodNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ReferenceType holds an integer code with no enumeration behind it in this code. Any
        ''' value, or Nothing, is accepted and passed through unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ReferenceType() As System.Nullable(Of Integer)
            Get
                Return Me.referenceTypeField
            End Get
            Set
                Me.referenceTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsInvoiceSummary and IsInvoiceCalculatingMachine are the only plain Boolean members of
        ''' this class. Unlike IsTaxReduction, they have no third "not given" state.
        ''' </summary>
        Public Property IsInvoiceSummary() As Boolean
            Get
                Return Me.isInvoiceSummaryField
            End Get
            Set
                Me.isInvoiceSummaryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrgInvoiceType begins a group of five Org-prefixed members covering type, template,
        ''' series, number and date. All are optional, and none is required by or checked against
        ''' ReferenceType or the others.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OrgInvoiceType() As System.Nullable(Of Integer)
            Get
                Return Me.orgInvoiceTypeField
            End Get
            Set
                Me.orgInvoiceTypeField = value
            End Set
        End Property
        
        Public Property OrgInvTemplateNo() As String
            Get
                Return Me.orgInvTemplateNoField
            End Get
            Set
                Me.orgInvTemplateNoField = value
            End Set
        End Property
        
        Public Property OrgInvSeries() As String
            Get
                Return Me.orgInvSeriesField
            End Get
            Set
                Me.orgInvSeriesField = value
            End Set
        End Property
        
        Public Property OrgInvNo() As String
            Get
                Return Me.orgInvNoField
            End Get
            Set
                Me.orgInvNoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike InvDate, OrgInvDate is nullable, so leaving it unset yields an xsi:nil element
        ''' rather than the minimum date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OrgInvDate() As System.Nullable(Of Date)
            Get
                Return Me.orgInvDateField
            End Get
            Set
                Me.orgInvDateField = value
            End Set
        End Property
        
        Public Property InvoiceNote() As String
            Get
                Return Me.invoiceNoteField
            End Get
            Set
                Me.invoiceNoteField = value
            End Set
        End Property
        
        Public Property SellerLegalName() As String
            Get
                Return Me.sellerLegalNameField
            End Get
            Set
                Me.sellerLegalNameField = value
            End Set
        End Property
        
        Public Property BuyerLegalName() As String
            Get
                Return Me.buyerLegalNameField
            End Get
            Set
                Me.buyerLegalNameField = value
            End Set
        End Property
        
        Public Property BuyerTaxCode() As String
            Get
                Return Me.buyerTaxCodeField
            End Get
            Set
                Me.buyerTaxCodeField = value
            End Set
        End Property
        
        Public Property BuyerAddress() As String
            Get
                Return Me.buyerAddressField
            End Get
            Set
                Me.buyerAddressField = value
            End Set
        End Property
        
        Public Property PassportNumber() As String
            Get
                Return Me.passportNumberField
            End Get
            Set
                Me.passportNumberField = value
            End Set
        End Property
        
        Public Property RelatedUnitCode() As String
            Get
                Return Me.relatedUnitCodeField
            End Get
            Set
                Me.relatedUnitCodeField = value
            End Set
        End Property
        
        Public Property BuyerCode() As String
            Get
                Return Me.buyerCodeField
            End Get
            Set
                Me.buyerCodeField = value
            End Set
        End Property
        
        Public Property BuyerIDNumber() As String
            Get
                Return Me.buyerIDNumberField
            End Get
            Set
                Me.buyerIDNumberField = value
            End Set
        End Property
        
        Public Property BuyerPassport() As String
            Get
                Return Me.buyerPassportField
            End Get
            Set
                Me.buyerPassportField = value
            End Set
        End Property
        
        Public Property BuyerBudgetCode() As String
            Get
                Return Me.buyerBudgetCodeField
            End Get
            Set
                Me.buyerBudgetCodeField = value
            End Set
        End Property
        
        Public Property AccountObjectIdentificationNumber() As String
            Get
                Return Me.accountObjectIdentificationNumberField
            End Get
            Set
                Me.accountObjectIdentificationNumberField = value
            End Set
        End Property
        
        Public Property CitizenIDNumber() As String
            Get
                Return Me.citizenIDNumberField
            End Get
            Set
                Me.citizenIDNumberField = value
            End Set
        End Property
        
        Public Property BuyerPhoneNumber() As String
            Get
                Return Me.buyerPhoneNumberField
            End Get
            Set
                Me.buyerPhoneNumberField = value
            End Set
        End Property
        
        Public Property BuyerEmail() As String
            Get
                Return Me.buyerEmailField
            End Get
            Set
                Me.buyerEmailField = value
            End Set
        End Property
        
        Public Property BuyerFullName() As String
            Get
                Return Me.buyerFullNameField
            End Get
            Set
                Me.buyerFullNameField = value
            End Set
        End Property
        
        Public Property BuyerBankAccount() As String
            Get
                Return Me.buyerBankAccountField
            End Get
            Set
                Me.buyerBankAccountField = value
            End Set
        End Property
        
        Public Property BuyerBankName() As String
            Get
                Return Me.buyerBankNameField
            End Get
            Set
                Me.buyerBankNameField = value
            End Set
        End Property
        
        Public Property ContactName() As String
            Get
                Return Me.contactNameField
            End Get
            Set
                Me.contactNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DiscountRate() As System.Nullable(Of Decimal)
            Get
                Return Me.discountRateField
            End Get
            Set
                Me.discountRateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalAmountWithoutVATOC() As System.Nullable(Of Decimal)
            Get
                Return Me.totalAmountWithoutVATOCField
            End Get
            Set
                Me.totalAmountWithoutVATOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalVATAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.totalVATAmountOCField
            End Get
            Set
                Me.totalVATAmountOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalDiscountAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.totalDiscountAmountOCField
            End Get
            Set
                Me.totalDiscountAmountOCField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Totals are independent of OriginalInvoiceDetail. Two lines with AmountOC 100 and 50 do
        ''' not make TotalAmountOC 150 here, and a stored 140 would be written as is. The same holds
        ''' for every Total and StockTotal figure in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.totalAmountOCField
            End Get
            Set
                Me.totalAmountOCField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TotalAmountInWords and the two VN-suffixed wording fields are free text. None is
        ''' produced from the numeric totals, so changing TotalAmountOC leaves all three unchanged.
        ''' </summary>
        Public Property TotalAmountInWords() As String
            Get
                Return Me.totalAmountInWordsField
            End Get
            Set
                Me.totalAmountInWordsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property shares its name with its element type. When written, the array becomes an
        ''' OriginalInvoiceDetail wrapper element holding one OriginalInvoiceDetail child per entry,
        ''' in array order. A Nothing array omits the wrapper, and reading a document without the
        ''' wrapper leaves Nothing rather than an empty array, so loops need a Nothing check.
        ''' </summary>
        Public Property OriginalInvoiceDetail() As OriginalInvoiceDetail()
            Get
                Return Me.originalInvoiceDetailField
            End Get
            Set
                Me.originalInvoiceDetailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Handled like OriginalInvoiceDetail: the wrapper and each entry are named TaxRateInfo,
        ''' and Nothing drops the wrapper. The entries are not checked against the VAT amounts on
        ''' the detail lines.
        ''' </summary>
        Public Property TaxRateInfo() As TaxRateInfo()
            Get
                Return Me.taxRateInfoField
            End Get
            Set
                Me.taxRateInfoField = value
            End Set
        End Property
        
        Public Property IsInvoiceCalculatingMachine() As Boolean
            Get
                Return Me.isInvoiceCalculatingMachineField
            End Get
            Set
                Me.isInvoiceCalculatingMachineField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing value here omits the OptionUserDefined element. A reader must therefore handle
        ''' both a missing block and a present block whose individual strings are Nothing.
        ''' </summary>
        Public Property OptionUserDefined() As OptionUserDefined
            Get
                Return Me.optionUserDefinedField
            End Get
            Set
                Me.optionUserDefinedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvoiceTemplateID() As System.Nullable(Of System.Guid)
            Get
                Return Me.invoiceTemplateIDField
            End Get
            Set
                Me.invoiceTemplateIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CustomField8, CustomField9 and CustomField10 are three independent optional strings.
        ''' Their content has no meaning within these classes and is passed through as given.
        ''' </summary>
        Public Property CustomField8() As String
            Get
                Return Me.customField8Field
            End Get
            Set
                Me.customField8Field = value
            End Set
        End Property
        
        Public Property CustomField9() As String
            Get
                Return Me.customField9Field
            End Get
            Set
                Me.customField9Field = value
            End Set
        End Property
        
        Public Property CustomField10() As String
            Get
                Return Me.customField10Field
            End Get
            Set
                Me.customField10Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' TotalAmount and the non-OC totals after it mirror the OC totals earlier in the class.
        ''' Each pair is stored separately, and ExchangeRate is never applied to derive one from the
        ''' other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.totalAmountField
            End Get
            Set
                Me.totalAmountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalAmountWithoutVAT() As System.Nullable(Of Decimal)
            Get
                Return Me.totalAmountWithoutVATField
            End Get
            Set
                Me.totalAmountWithoutVATField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalVATAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.totalVATAmountField
            End Get
            Set
                Me.totalVATAmountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalDiscountAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.totalDiscountAmountField
            End Get
            Set
                Me.totalDiscountAmountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalSaleAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.totalSaleAmountOCField
            End Get
            Set
                Me.totalSaleAmountOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TotalSaleAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.totalSaleAmountField
            End Get
            Set
                Me.totalSaleAmountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property StockTotalAmountOC() As System.Nullable(Of Decimal)
            Get
                Return Me.stockTotalAmountOCField
            End Get
            Set
                Me.stockTotalAmountOCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property StockTotalAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.stockTotalAmountField
            End Get
            Set
                Me.stockTotalAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A nullable Boolean marked IsNullable has three states on the wire: true, false, or an
        ''' xsi:nil element when Nothing. Test HasValue before reading Value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IsTaxReduction() As System.Nullable(Of Boolean)
            Get
                Return Me.isTaxReductionField
            End Get
            Set
                Me.isTaxReductionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TaxReductionType is an optional integer code with no range check. The setters are
        ''' independent, so setting IsTaxReduction to False does not clear it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TaxReductionType() As System.Nullable(Of Integer)
            Get
                Return Me.taxReductionTypeField
            End Get
            Set
                Me.taxReductionTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IsTaxReduction43() As System.Nullable(Of Boolean)
            Get
                Return Me.isTaxReduction43Field
            End Get
            Set
                Me.isTaxReduction43Field = value
            End Set
        End Property
        
        Public Property TotalAmountInWordsVN() As String
            Get
                Return Me.totalAmountInWordsVNField
            End Get
            Set
                Me.totalAmountInWordsVNField = value
            End Set
        End Property
        
        Public Property TotalAmountInWordsUnsignNormalVN() As String
            Get
                Return Me.totalAmountInWordsUnsignNormalVNField
            End Get
            Set
                Me.totalAmountInWordsUnsignNormalVNField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CompanyBranchBankName and CompanyBankNameWithBranch are two separate strings; nothing
        ''' here builds one from the other.
        ''' </summary>
        Public Property CompanyBranchBankName() As String
            Get
                Return Me.companyBranchBankNameField
            End Get
            Set
                Me.companyBranchBankNameField = value
            End Set
        End Property
        
        Public Property CompanyBankNameWithBranch() As String
            Get
                Return Me.companyBankNameWithBranchField
            End Get
            Set
                Me.companyBankNameWithBranchField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class UploadInvoiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values produced by the asynchronous call. Result reads only index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in the same assembly can create these arguments. The
        ''' exception, cancel flag and user state go to AsyncCompletedEventArgs, which exposes them
        ''' as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As M_ResultDrameviaInvoice
            Get
                ' RaiseExceptionIfNecessary runs before any result is read. It throws a
                ' TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled. Handlers that want to avoid an
                ' exception from this getter should check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' CType converts the first element to the upload result type. A Nothing element
                ' gives Nothing, so even a completed call with no error can yield no result
                ' object.
                Return CType(Me.results(0),M_ResultDrameviaInvoice)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class DownloadHDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Follows the same pattern as the upload arguments: the first element of the array is the
        ''' only one read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array as passed without copying, so the array the caller supplied and this
        ''' object share the same storage.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns an M_FileHD whose Data and error fields still need checking, even when the
        ''' getter returns without throwing.
        ''' </summary>
        Public ReadOnly Property Result() As M_FileHD
            Get
                ' For a failed or cancelled download, the getter throws before touching results.
                ' Either catch around Result or test Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is cast directly to M_FileHD; an object of any other type stored there
                ' raises InvalidCastException.
                Return CType(Me.results(0),M_FileHD)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class CancelInvoiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Here the result is plain text rather than an object, so the handler must interpret any
        ''' status it carries.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape as the other two: exception, cancelled and userState go to the
        ''' base class, and results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the text produced by the cancel call, or Nothing when index 0 is Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String goes through the Visual Basic runtime conversion, so
                ' a boxed number at index 0 comes back as its text rather than failing the cast.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
