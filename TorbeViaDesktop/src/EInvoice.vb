''' <summary>
''' The e-invoice data sent to the VNPT service (HoaDonVNPT) and to the Hilo service (HoaDonHilo),
''' written out with XmlSerializer: the members serialize as elements in the order declared here.
''' </summary>
Public Class Inv
    ''' <summary>
    ''' Initialized to "" so the element is always written; XmlSerializer leaves out a string field
    ''' that is Nothing.
    ''' </summary>
    Public key As String = ""
    ''' <summary>
    ''' Created here so the Invoice element is present even before anything is filled in.
    ''' </summary>
    Public Invoice As New InvInvoice
End Class

''' <summary>One invoice of an Inv.</summary>
Public Class InvInvoice
    ''' <summary>
    ''' Every string field starts as "", so each one serializes as an element, empty if it is never
    ''' set.
    ''' </summary>
    Public CusCode As String = ""
    Public CusName As String = ""
    Public Buyer As String = ""
    Public CusAddress As String = ""
    Public CusPhone As String = ""
    Public CusTaxCode As String = ""
    Public CCCDan As String = ""
    Public MDVQHNSach As String = ""
    Public SHChieu As String = ""
    Public EmailDeliver As String = ""
    Public PaymentMethod As String = ""
    Public PaymentStatus As String = ""
    Public KindOfService As String = ""
    Public CusBankNo As String = ""
    ''' <summary>
    ''' XmlSerializer writes this as a Products element with one child element per line.
    ''' </summary>
    Public Products As New List(Of Product)
    Public Total As Double
    ''' <summary>
    ''' Integer, so the discount is a whole number; Amount below is Decimal while the other totals
    ''' are Double.
    ''' </summary>
    Public DiscountAmount As Integer
    Public VATRate As Double
    Public VATAmount As Double
    Public Amount As Decimal
    Public AmountInWords As String = ""
    Public Extra As String = ""
    Public Extra1 As String = ""
    ''' <summary>
    ''' Kept as a string, so the date format is whatever the code that fills it writes.
    ''' </summary>
    Public ArisingDate As String = ""
End Class

''' <summary>An adjusting or replacing invoice for VNPT; what precedes CusCode is not sent.</summary>
Public Class AdjustInv
    ''' <summary>
    ''' From CusCode on, the fields repeat InvInvoice's fields in the same order and with the same
    ''' types.
    ''' </summary>
    Public key As String = ""
    ''' <summary>
    ''' Integer with a default of 0 when it is not set.
    ''' </summary>
    Public Type As Integer
    Public CusCode As String = ""
    Public CusName As String = ""
    Public Buyer As String = ""
    Public CusAddress As String = ""
    Public CusPhone As String = ""
    Public CusTaxCode As String = ""
    Public CCCDan As String = ""
    Public MDVQHNSach As String = ""
    Public SHChieu As String = ""
    Public EmailDeliver As String = ""
    Public PaymentMethod As String = ""
    Public PaymentStatus As String = ""
    Public KindOfService As String = ""
    Public CusBankNo As String = ""
    Public Products As New List(Of Product)
    Public Total As Double
    Public DiscountAmount As Integer
    Public VATRate As Double
    Public VATAmount As Double
    Public Amount As Decimal
    Public AmountInWords As String = ""
    Public Extra As String = ""
    Public Extra1 As String = ""
    Public ArisingDate As String = ""
End Class

''' <summary>One line of a VNPT invoice.</summary>
Public Class Product
    ''' <summary>
    ''' Product has IsSum and Remark, the two fields that ProductHilo lacks; the other fields match.
    ''' </summary>
    Public Code As String = ""
    Public ProdName As String = ""
    Public ProdUnit As String = ""
    Public ProdQuantity As Double
    Public ProdPrice As Double
    Public Total As Double
    Public IsSum As Integer
    Public Amount As Double
    Public Remark As String = ""
End Class

''' <summary>
''' Same shape as Inv, wrapping an InvoiceHilo instead.
''' </summary>
Public Class InvHilo
    Public key As String = ""
    Public Invoice As New InvoiceHilo
End Class

''' <summary>One invoice of an InvHilo.</summary>
Public Class InvoiceHilo
    ''' <summary>
    ''' Compared with InvInvoice, this class has none of CCCDan, MDVQHNSach, SHChieu, EmailDeliver,
    ''' PaymentStatus, Extra and Extra1.
    ''' </summary>
    Public CusCode As String = ""
    Public CusName As String = ""
    Public Buyer As String = ""
    Public CusAddress As String = ""
    Public CusPhone As String = ""
    Public CusTaxCode As String = ""
    Public PaymentMethod As String = ""
    Public KindOfService As String = ""
    Public CusBankNo As String = ""
    Public Products As New List(Of ProductHilo)
    Public Total As Double
    Public DiscountAmount As Integer
    Public VATRate As Double
    Public VATAmount As Double
    Public Amount As Decimal
    Public AmountInWords As String = ""
    Public ArisingDate As String = ""
End Class

''' <summary>An adjusting invoice for Hilo; what precedes CusCode is not sent.</summary>
Public Class AdjustInvHilo
    ''' <summary>
    ''' From CusCode on, the fields repeat InvoiceHilo's fields in the same order and with the same
    ''' types.
    ''' </summary>
    Public key As String = ""
    Public Type As Integer
    Public CusCode As String = ""
    Public CusName As String = ""
    Public Buyer As String = ""
    Public CusAddress As String = ""
    Public CusPhone As String = ""
    Public CusTaxCode As String = ""
    Public PaymentMethod As String = ""
    Public KindOfService As String = ""
    Public CusBankNo As String = ""
    Public Products As New List(Of ProductHilo)
    Public Total As Double
    Public DiscountAmount As Integer
    Public VATRate As Double
    Public VATAmount As Double
    Public Amount As Decimal
    Public AmountInWords As String = ""
    Public ArisingDate As String = ""
End Class

''' <summary>One line of a Hilo invoice (sent as Product).</summary>
Public Class ProductHilo
    Public Code As String = ""
    Public ProdName As String = ""
    Public ProdUnit As String = ""
    Public ProdQuantity As Double
    Public ProdPrice As Double
    Public Total As Double
    Public Amount As Double
End Class
