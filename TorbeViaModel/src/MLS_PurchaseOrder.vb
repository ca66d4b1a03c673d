''' <summary>
''' Purchase order record: header amounts and flags, supplier display fields (ObjectName, Address,
''' Company, Phone, TaxNo), and two lists of MPR_PurchaseOrderDetail, arrDetail and arrService.
''' </summary>
Public Class MLS_PurchaseOrder
#Region "Declare Variables"
    ''' <summary>
    ''' Every String field here starts at "", every Boolean at False and every numeric field at 0,
    ''' except s_StateFinishID, Machinhanh and m_Exchange, which are noted below. The class
    ''' overrides no Equals, so two orders with identical fields still compare unequal, and
    ''' List.Contains or IndexOf on orders match only the same instance.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_Order_ID As String = ""
    Private m_s_Char As String = ""
    ''' <summary>
    ''' i_ItemID is an Integer kept on the header itself. Nothing in the class ties it to the lines
    ''' in arrDetail or arrService.
    ''' </summary>
    Private m_i_ItemID As Integer = 0
    ''' <summary>
    ''' Now is evaluated per field at construction. dt_OrderDate, d_EndDate, dt_Create and dt_Edit
    ''' all start at creation time, so an unset d_EndDate looks like one set to that moment.
    ''' </summary>
    Private m_dt_OrderDate As DateTime = Now
    ''' <summary>
    ''' s_EmployeeID and s_Object_ID hold identifiers as plain text. The class never looks them up,
    ''' so an unknown ID is stored exactly as given.
    ''' </summary>
    Private m_s_EmployeeID As String = ""
    Private m_s_Object_ID As String = ""
    ''' <summary>
    ''' The deliverable and payable addresses are two separate strings. Neither is filled from the
    ''' Address display field or copied into it.
    ''' </summary>
    Private m_s_DeliverableAddress As String = ""
    Private m_s_PayableAddress As String = ""
    Private m_s_ContactID As String = ""
    ''' <summary>
    ''' m_Ordertotal is stored as assigned, and no property sums arrDetail or arrService. An order
    ''' with two detail lines still reads 0 here until a caller sets it.
    ''' </summary>
    Private m_m_Ordertotal As Decimal = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' f_VAT is a Double and m_VAT a Decimal, each with its own setter. Changing one never
    ''' recalculates the other, so callers must keep the pair consistent.
    ''' </summary>
    Private m_f_VAT As Double = 0
    Private m_m_VAT As Decimal = 0
    ''' <summary>
    ''' Held apart from m_Ordertotal, and setting either leaves the other untouched.
    ''' </summary>
    Private m_m_OrderTotal_Discount As Decimal = 0
    ''' <summary>
    ''' Same Double and Decimal pairing as the VAT fields. f_Per and m_Per are independent, and a
    ''' zero in one says nothing about the other.
    ''' </summary>
    Private m_f_Per As Double = 0
    Private m_m_Per As Decimal = 0
    ''' <summary>
    ''' Declared Decimal despite the i_ prefix, the same as i_IDSort in MLS_PurchaseImport, so
    ''' values pass between the two types without conversion.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Private m_s_Word As String = ""
    Private m_s_GroupProduct As String = ""
    ''' <summary>
    ''' Kept as separate text. Setting dt_OrderDate does not update it, and it does not update
    ''' dt_OrderDate.
    ''' </summary>
    Private m_s_FullOrderDate As String = ""
    Private m_s_SymbolInvoice As String = ""
    Private m_s_Invoice As String = ""
    ''' <summary>
    ''' This field holds the Datcoc value. The value exposed as m_Exchange is kept in _m_Exchange
    ''' further down.
    ''' </summary>
    Private m_m_Exchange As Double = 0
    ''' <summary>
    ''' b_isFinish, b_isPartially, b_isEnough and b_isOver are each set on their own. The class
    ''' neither keeps them mutually exclusive nor derives one from another.
    ''' </summary>
    Private m_b_isFinish As Boolean = False
    ''' <summary>
    ''' The three quote identifiers are independent strings. Changing s_Quote_ID does not move the
    ''' previous value into s_Quote_IDold.
    ''' </summary>
    Private m_s_Quote_IDold As String = ""
    Private m_s_Quote_IDchar As String = ""
    Private m_b_inspect As Boolean = False
    Private m_s_Quote_ID As String = ""
    Private m_b_isPartially As Boolean = False
    Private m_b_isEnough As Boolean = False
    Private m_b_isOver As Boolean = False
    ''' <summary>
    ''' s_State is text, while s_StateID and s_StateFinishID are numbers. Setting one does not
    ''' change the others.
    ''' </summary>
    Private m_s_State As String = ""
    Private m_d_EndDate As DateTime = Now
    Private m_i_TermID As String = ""
    Private m_s_Creator As String = ""
    Private m_s_Editor As String = ""
    Private m_dt_Create As DateTime = Now
    Private m_dt_Edit As DateTime = Now
    ''' <summary>
    ''' Stored as text with no link to m_OrderTotal_Discount, so setting one leaves the other as it
    ''' was.
    ''' </summary>
    Private m_s_DiscountDetail_ID As String = ""
    Private m_s_StateID As Integer = 0
    ''' <summary>
    ''' b_isTrackOrder starts False and changes only through its setter.
    ''' </summary>
    Private m_b_isTrackOrder As Boolean = False
    Private m_s_StateFinish As String = ""
    ''' <summary>
    ''' Starts at -1, while s_StateID starts at 0, matching the defaults in MLS_PurchaseImport.
    ''' </summary>
    Private m_s_StateFinishID As Double = -1
    ''' <summary>
    ''' Both line lists start as empty lists rather than Nothing, so callers can add and iterate
    ''' without a check. Assigning Nothing through the setters can still leave either one unset.
    ''' </summary>
    Private m_arrDetail As IList(Of MPR_PurchaseOrderDetail) = New List(Of MPR_PurchaseOrderDetail)
    Private m_arrService As IList(Of MPR_PurchaseOrderDetail) = New List(Of MPR_PurchaseOrderDetail)
    ''' <summary>
    ''' These supplier display fields are stored text only. Assigning a new s_Object_ID does not
    ''' refresh them, so they keep the earlier supplier's details until they are set again.
    ''' </summary>
    Private m_ObjectName As String = ""
    Private m_Address As String = ""
    Private m_Company As String = ""
    Private m_Phone As String = ""
    Private m_TaxNo As String = ""
    ''' <summary>
    ''' Counter_ID, like the display fields above, is a free string that starts as "".
    ''' </summary>
    Private m_Counter_ID As String = ""
    Private m_s_IDFromHQ As String = ""
    ''' <summary>
    ''' Starts at 1 here, while MLS_PurchaseImport starts its own _CN at 0.
    ''' </summary>
    Private _CN As Integer = 1
    ''' <summary>
    ''' Defaults to False, so an order reads as not mobile unless a caller sets isMobile.
    ''' </summary>
    Private _isMobile As Boolean = False
    ''' <summary>
    ''' Defaults to 1, while m_m_Exchange behind Datcoc defaults to 0. Code that reads an untouched
    ''' order sees these two different starting values.
    ''' </summary>
    Private _m_Exchange As Double = 1
    ''' <summary>
    ''' Backs ChangeTiencoc and defaults to False.
    ''' </summary>
    Private _changecot As Boolean = False
#End Region
    ''' <summary>
    ''' CInt on an Integer field leaves the value unchanged. The getter returns whatever was last
    ''' stored, including 0 or a negative number, and an untouched order reads 1.
    ''' </summary>
    Public Property Machinhanh() As Integer
        Get
            Return CInt(_CN)
        End Get
        Set(ByVal value As Integer)
            _CN = value
        End Set
    End Property
    ''' <summary>
    ''' A plain flag with no effect on any other property of the order.
    ''' </summary>
    Public Property isMobile() As Boolean
        Get
            Return _isMobile
        End Get
        Set(ByVal value As Boolean)
            _isMobile = value
        End Set
    End Property
#Region "Properties"
    ''' <summary>
    ''' Stored as given. s_IDFromHQ and s_ID are separate, and setting one does not fill the other.
    ''' </summary>
    Public Property s_IDFromHQ() As String
        Get
            Return m_s_IDFromHQ
        End Get
        Set(ByVal Value As String)
            m_s_IDFromHQ = Value
        End Set
    End Property
    ''' <summary>
    ''' ObjectName and Company are distinct fields, and nothing copies one into the other when only
    ''' one is known.
    ''' </summary>
    Public Property ObjectName() As String
        Get
            Return m_ObjectName
        End Get
        Set(ByVal Value As String)
            m_ObjectName = Value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return m_Address
        End Get
        Set(ByVal Value As String)
            m_Address = Value
        End Set
    End Property
    Public Property Company() As String
        Get
            Return m_Company
        End Get
        Set(ByVal Value As String)
            m_Company = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return m_Phone
        End Get
        Set(ByVal Value As String)
            m_Phone = Value
        End Set
    End Property
    Public Property TaxNo() As String
        Get
            Return m_TaxNo
        End Get
        Set(ByVal Value As String)
            m_TaxNo = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the value unchanged, so Nothing stays Nothing rather than turning back
    ''' into "".
    ''' </summary>
    Public Property Counter_ID() As String
        Get
            Return m_Counter_ID
        End Get
        Set(ByVal value As String)
            m_Counter_ID = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The getter hands out the stored list itself, so adding or removing services changes this
    ''' order directly. Assigning a list makes the order share it with the caller.
    ''' </summary>
    Public Property arrService() As IList(Of MPR_PurchaseOrderDetail)
        Get
            ' After arrService is set to Nothing, this returns Nothing, and a For Each over it
            ' then throws NullReferenceException.
            Return m_arrService
        End Get
        Set(ByVal value As IList(Of MPR_PurchaseOrderDetail))
            m_arrService = value
        End Set
    End Property

    ''' <summary>
    ''' Same sharing as arrService. The two lists are independent, and a line placed in one does not
    ''' appear in the other.
    ''' </summary>
    Public Property arrDetail() As IList(Of MPR_PurchaseOrderDetail)
        Get
            ' As with arrService, a Nothing assigned earlier comes back here unchanged, so code
            ' that walks both lists needs a list in each.
            Return m_arrDetail
        End Get
        Set(ByVal value As IList(Of MPR_PurchaseOrderDetail))
            m_arrDetail = value
        End Set
    End Property

#Region "Properties"
    ''' <summary>
    ''' s_ID and s_Order_ID are kept apart. An order may carry one without the other, and this class
    ''' generates neither.
    ''' </summary>
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Public Property s_Order_ID() As String
        Get
            Return m_s_Order_ID
        End Get
        Set(ByVal Value As String)
            m_s_Order_ID = Value
        End Set
    End Property
    Public Property s_Char() As String
        Get
            Return m_s_Char
        End Get
        Set(ByVal Value As String)
            m_s_Char = Value
        End Set
    End Property
    Public Property i_ItemID() As Integer
        Get
            Return m_i_ItemID
        End Get
        Set(ByVal Value As Integer)
            m_i_ItemID = Value
        End Set
    End Property
    Public Property dt_OrderDate() As DateTime
        Get
            Return m_dt_OrderDate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_OrderDate = Value
        End Set
    End Property
    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
        End Set
    End Property
    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal Value As String)
            m_s_Object_ID = Value
        End Set
    End Property
    Public Property s_DeliverableAddress() As String
        Get
            Return m_s_DeliverableAddress
        End Get
        Set(ByVal Value As String)
            m_s_DeliverableAddress = Value
        End Set
    End Property
    Public Property s_PayableAddress() As String
        Get
            Return m_s_PayableAddress
        End Get
        Set(ByVal Value As String)
            m_s_PayableAddress = Value
        End Set
    End Property
    ''' <summary>
    ''' Separate from s_Object_ID and from the Phone and Address display fields, and none of these
    ''' is derived from the contact.
    ''' </summary>
    Public Property s_ContactID() As String
        Get
            Return m_s_ContactID
        End Get
        Set(ByVal Value As String)
            m_s_ContactID = Value
        End Set
    End Property
    ''' <summary>
    ''' Accepts any Decimal, including negative values, because no range check is applied.
    ''' </summary>
    Public Property m_Ordertotal() As Decimal
        Get
            Return m_m_Ordertotal
        End Get
        Set(ByVal Value As Decimal)
            m_m_Ordertotal = Value
        End Set
    End Property
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property
    Public Property f_VAT() As Double
        Get
            Return m_f_VAT
        End Get
        Set(ByVal Value As Double)
            m_f_VAT = Value
        End Set
    End Property
    Public Property m_VAT() As Decimal
        Get
            Return m_m_VAT
        End Get
        Set(ByVal Value As Decimal)
            m_m_VAT = Value
        End Set
    End Property
    ''' <summary>
    ''' Nothing here subtracts this from m_Ordertotal. A caller that needs a net amount must compute
    ''' it from the two stored values.
    ''' </summary>
    Public Property m_OrderTotal_Discount() As Decimal
        Get
            Return m_m_OrderTotal_Discount
        End Get
        Set(ByVal Value As Decimal)
            m_m_OrderTotal_Discount = Value
        End Set
    End Property
    ''' <summary>
    ''' f_Per accepts any Double, including values above 1 or 100. The class applies no range, so
    ''' the caller sets the scale.
    ''' </summary>
    Public Property f_Per() As Double
        Get
            Return m_f_Per
        End Get
        Set(ByVal Value As Double)
            m_f_Per = Value
        End Set
    End Property
    Public Property m_Per() As Decimal
        Get
            Return m_m_Per
        End Get
        Set(ByVal Value As Decimal)
            m_m_Per = Value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _m_Exchange, default 1, and not by the similarly named m_m_Exchange, which belongs
    ''' to Datcoc.
    ''' </summary>
    Public Property m_Exchange() As Double
        Get
            Return _m_Exchange
        End Get
        Set(ByVal value As Double)
            _m_Exchange = value
        End Set
    End Property
    Public Property i_IDSort() As Decimal
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_i_IDSort = Value
        End Set
    End Property
    Public Property s_Word() As String
        Get
            Return m_s_Word
        End Get
        Set(ByVal Value As String)
            m_s_Word = Value
        End Set
    End Property
    ''' <summary>
    ''' s_GroupProduct is a single string per order. It is not checked against the lines, which may
    ''' belong to different groups.
    ''' </summary>
    Public Property s_GroupProduct() As String
        Get
            Return m_s_GroupProduct
        End Get
        Set(ByVal Value As String)
            m_s_GroupProduct = Value
        End Set
    End Property
    Public Property s_FullOrderDate() As String
        Get
            Return m_s_FullOrderDate
        End Get
        Set(ByVal Value As String)
            m_s_FullOrderDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Invoice symbol and invoice number are separate strings, and the class never joins them into
    ''' one reference.
    ''' </summary>
    Public Property s_SymbolInvoice() As String
        Get
            Return m_s_SymbolInvoice
        End Get
        Set(ByVal Value As String)
            m_s_SymbolInvoice = Value
        End Set
    End Property
    Public Property s_Invoice() As String
        Get
            Return m_s_Invoice
        End Get
        Set(ByVal Value As String)
            m_s_Invoice = Value
        End Set
    End Property
    ''' <summary>
    ''' Datcoc reads and writes m_m_Exchange, default 0. Setting it does not change m_Exchange,
    ''' which lives in _m_Exchange. It also does not touch the separate ChangeTiencoc flag.
    ''' </summary>
    Public Property Datcoc() As Double
        Get
            Return m_m_Exchange
        End Get
        Set(ByVal value As Double)
            m_m_Exchange = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this flag leaves Datcoc's value where it was, because it is only a stored Boolean.
    ''' </summary>
    Public Property ChangeTiencoc() As Boolean
        Get
            Return _changecot
        End Get
        Set(ByVal value As Boolean)
            _changecot = value
        End Set
    End Property
    Public Property b_isFinish() As Boolean
        Get
            Return m_b_isFinish
        End Get
        Set(ByVal Value As Boolean)
            m_b_isFinish = Value
        End Set
    End Property
    Public Property b_inspect() As Boolean
        Get
            Return m_b_inspect
        End Get
        Set(ByVal Value As Boolean)
            m_b_inspect = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds whatever was last assigned. It is not filled automatically when s_Quote_ID changes.
    ''' </summary>
    Public Property s_Quote_IDold() As String
        Get
            Return m_s_Quote_IDold
        End Get
        Set(ByVal Value As String)
            m_s_Quote_IDold = Value
        End Set
    End Property
    Public Property s_Quote_ID() As String
        Get
            Return m_s_Quote_ID
        End Get
        Set(ByVal Value As String)
            m_s_Quote_ID = Value
        End Set
    End Property
    Public Property s_Quote_IDchar() As String
        Get
            Return m_s_Quote_IDchar
        End Get
        Set(ByVal Value As String)
            m_s_Quote_IDchar = Value
        End Set
    End Property
    ''' <summary>
    ''' b_isPartially starts False, like b_isEnough and b_isOver, so a fresh order reports none of
    ''' the three states.
    ''' </summary>
    Public Property b_isPartially() As Boolean
        Get
            Return m_b_isPartially
        End Get
        Set(ByVal Value As Boolean)
            m_b_isPartially = Value
        End Set
    End Property
    Public Property b_isEnough() As Boolean
        Get
            Return m_b_isEnough
        End Get
        Set(ByVal Value As Boolean)
            m_b_isEnough = Value
        End Set
    End Property
    Public Property b_isOver() As Boolean
        Get
            Return m_b_isOver
        End Get
        Set(ByVal Value As Boolean)
            m_b_isOver = Value
        End Set
    End Property
    Public Property s_State() As String
        Get
            Return m_s_State
        End Get
        Set(ByVal Value As String)
            m_s_State = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts any DateTime, including one before dt_OrderDate, so no order between the
    ''' two dates is enforced.
    ''' </summary>
    Public Property d_EndDate() As DateTime
        Get
            Return m_d_EndDate
        End Get
        Set(ByVal Value As DateTime)
            m_d_EndDate = Value
        End Set
    End Property
    Public Property s_DiscountDetail_ID() As String
        Get
            Return m_s_DiscountDetail_ID
        End Get
        Set(ByVal Value As String)
            m_s_DiscountDetail_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds a String, default "". Compare it as text, not as a number.
    ''' </summary>
    Public Property i_TermID() As String
        Get
            Return m_i_TermID
        End Get
        Set(ByVal Value As String)
            m_i_TermID = Value
        End Set
    End Property
    Public Property s_Creator() As String
        Get
            Return m_s_Creator
        End Get
        Set(ByVal Value As String)
            m_s_Creator = Value
        End Set
    End Property
    Public Property s_Editor() As String
        Get
            Return m_s_Editor
        End Get
        Set(ByVal Value As String)
            m_s_Editor = Value
        End Set
    End Property
    ''' <summary>
    ''' dt_Create and dt_Edit change only through these setters. Editing s_Note or any other field
    ''' leaves dt_Edit and s_Editor as they were.
    ''' </summary>
    Public Property dt_Create() As DateTime
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Create = Value
        End Set
    End Property
    Public Property dt_Edit() As DateTime
        Get
            Return m_dt_Edit
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Edit = Value
        End Set
    End Property
    ''' <summary>
    ''' s_StateID is an Integer while s_StateFinishID is a Double. Converting the latter into the
    ''' former rounds any fraction with VB's banker's rounding, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Property s_StateID() As Integer
        Get
            Return m_s_StateID
        End Get
        Set(ByVal Value As Integer)
            m_s_StateID = Value
        End Set
    End Property
    Public Property b_isTrackOrder() As Boolean
        Get
            Return m_b_isTrackOrder
        End Get
        Set(ByVal Value As Boolean)
            m_b_isTrackOrder = Value
        End Set
    End Property
    ''' <summary>
    ''' s_StateFinish is text and s_StateFinishID a number, and setting one never updates the other.
    ''' </summary>
    Public Property s_StateFinish() As String
        Get
            Return m_s_StateFinish
        End Get
        Set(ByVal Value As String)
            m_s_StateFinish = Value
        End Set
    End Property
    ''' <summary>
    ''' An untouched order reads -1 here, so a test for no finish state must look for -1, not 0.
    ''' </summary>
    Public Property s_StateFinishID() As Double
        Get
            Return m_s_StateFinishID
        End Get
        Set(ByVal Value As Double)
            ' The setter stores any Double without a check, so assigning -1 returns the field to
            ' its starting value.
            m_s_StateFinishID = Value
        End Set
    End Property
#End Region

End Class
