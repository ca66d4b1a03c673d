' Deletes a sales order and undoes its effects, and loads order rows from the V_Orders view into
' MLS_Order objects. DELETEDB first calls getInfo to confirm the order exists and to read its card
' code. It then removes income and detail rows and adjusts quote, customer prepay and card totals
' on one connection, rolling back at each failure point it checks. getInfo and getInfoByCode both
' pass the first matching row to setInfo, which substitutes defaults for null columns and can also
' load detail lines.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Partial Public Class DALLS_Order
    Inherits DALSQL

    ''' <summary>
    ''' Returns True when the whole chain succeeds. When cn is Nothing it opens its own transaction
    ''' and commits it at the end; otherwise the caller keeps ownership and must commit.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String, ByVal s_Ind As String, ByVal s_Quote_ID As String, ByVal s_Purchase_ID As String, ByVal isDelPrePay As Boolean, ByVal cn As M_Connection) As Boolean
        ' An empty table suffix means nothing is deleted, yet the call still reports success.
        If s_Ind = "" Then
            Return True
        End If
        Dim IsNewCn As Boolean = False
        If cn Is Nothing Then
            cn = Me.CreateTransaction
            IsNewCn = True
        End If
        Dim sSQL As String = ""
        Dim sSQLIncome As String = ""
        ' The order is read before anything changes, so a missing order causes a rollback and
        ' False, and its MaThe value decides whether card totals are reversed later.
        Dim infoOrder As MLS_Order = Me.getInfo(ID, False)
        If infoOrder Is Nothing OrElse infoOrder.s_ID = "" Then
            cn.Rollback()
            Return False
        End If
        ' The suffix picks the physical tables, e.g. s_Ind "2" gives Ls_Orders_2 and
        ' PR_OrderDetails_2.
        Dim tableName As String = "Ls_Orders_" + s_Ind
        Dim tableNameDetail As String = "PR_OrderDetails_" + s_Ind

        ' isDelPrePay is passed through so income removal and the later prepay-income unlinking
        ' agree on whether prepayments are deleted or kept.
        If Not Me.DeleteIncome(ID, isDelPrePay) Then
            cn.Rollback()
            Return False
        End If
        Dim dalDetail As New DALPR_OrderDetail
        ' Detail lines are deleted from the suffixed detail table inside the same transaction as
        ' the order.
        If Not dalDetail.DELETEDB(ID, tableNameDetail, cn) Then
            cn.Rollback()
            Return False
        End If
        ' Only orders created from a purchase order ask that purchase order to refresh its status.
        If s_Purchase_ID <> "" Then
            Dim DALLS_PurchaseOrder As New DALLS_PurchaseOrder
            If Not DALLS_PurchaseOrder.CapNhatTrangThai(s_Purchase_ID, cn) Then
                cn.Rollback()
                Return False
            End If
        End If
        If s_Quote_ID <> "" Then
            ' A linked quote goes back to status 0 with its quoting status text.
            sSQL &= " Update LS_Quote Set s_Status=N'Đang báo giá',i_Status=0 Where s_ID=@s_Quote_ID"
        End If

        sSQL &= " Update Ls_Objects set m_PrepayCus=m_PrepayCus-ls.m_Ordertotal From [" & tableName & "] ls where ls.s_ID=@s_ID AND Ls_Objects.s_ID=ls.s_ObjectID"
        If infoOrder.MaThe <> "" Then
            ' Card points and card sales are reduced by the order's values, and a null Diem counts
            ' as 0 points.
            sSQL &= " Update Ls_The set Ls_The.Diem=Ls_The.Diem-isnull(ls.Diem,0),Ls_The.Doanhso=Ls_The.Doanhso-ls.m_Ordertotal"
            sSQL &= " From [" & tableName & "] ls where ls.s_ID=@s_ID AND Ls_The.ID=ls.MaThe"
        End If
        sSQL &= "  Delete from [" & tableName & "] where [s_ID]=@s_ID "
        If Not isDelPrePay Then
            sSQL &= vbCrLf
            ' When prepayments are kept, prepay income rows with i_PaymentDebt=2 are detached from
            ' the order by clearing s_Order_ID.
            sSQL &= " Update ls_Income set s_Order_ID=null where i_PaymentDebt=2 and isnull(s_Order_ID,'')=@s_ID"
        End If
        sSQL &= vbCrLf
        ' All statements run as one batch. @s_Quote_ID is always supplied, as "" when s_Quote_ID
        ' is Nothing, so the batch has both parameters even without a quote.
        If Me.execSQL(cn, sSQL, New SqlParameter() {New SqlParameter("@s_ID", ID), New SqlParameter("@s_Quote_ID", If(s_Quote_ID, ""))}) Then
            If infoOrder.MaThe <> "" Then
                ' The card is re-evaluated only after its totals have been lowered by the batch
                ' above.
                If Not UpgradeCard(infoOrder.MaThe, cn) Then
                    cn.Rollback()
                    Return False
                End If
            End If
            If IsNewCn Then
                cn.Commit()
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Maps one view row to an MLS_Order. Columns checked with Contains are optional; every other
    ''' column is indexed directly and must exist. Null dates become Now, and a Nothing row returns
    ''' an order with unset fields.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow, ByVal fullInfo As Boolean) As MLS_Order
        Dim info As New MLS_Order

        If Not dr Is Nothing Then
            If dr.Table.Columns.Contains("v5") Then
                info.Num = IsNull(dr("v5"), 0)
            End If
            info.s_ID = dr("s_ID").ToString
            info.s_Order_ID = dr("s_Order_ID").ToString
            info.s_Char = IsNull(dr("s_Char"), "")
            info.i_ItemID = IsNull(dr("i_ItemID"), 0)
            info.dt_OrderDate = IsNull(dr("dt_OrderDate"), Now)
            info.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
            info.s_ObjectID = IsNull(dr("s_ObjectID"), "")
            info.s_DeliverableAddresss = IsNull(dr("s_DeliverableAddresss"), "")
            info.s_PayabbleAddress = IsNull(dr("s_PayabbleAddress"), "")
            info.s_ContactID = IsNull(dr("s_ContactID"), "")
            info.m_Ordertotal = IsNull(dr("m_Ordertotal"), 0)
            info.s_Note = IsNull(dr("s_Note"), "")
            info.f_VAT = IsNull(dr("f_VAT"), 0)
            info.m_VAT = IsNull(dr("m_VAT"), 0)

            info.f_Discount = IsNull(dr("f_Discount"), 0)
            info.m_OrderTotalDiscount = IsNull(dr("m_OrderTotalDiscount"), 0)
            info.f_Per = IsNull(dr("f_Per"), 0)
            info.m_Per = IsNull(dr("m_Per"), 0)
            info.i_IDSort = IsNull(dr("i_IDSort"), 0)
            info.s_Word = IsNull(dr("s_Word"), "")
            info.s_GroupProduct = IsNull(dr("s_GroupProduct"), "")
            info.s_FullOrderDate = IsNull(dr("s_FullOrderDate"), "")
            info.s_SymbolInvoice = IsNull(dr("s_SymbolInvoice"), "")
            info.s_Invoice = IsNull(dr("s_Invoice"), "")
            info.m_Exchange = IsNull(dr("m_Exchange"), 0)
            info.s_Quote_ID = IsNull(dr("s_Quote_ID"), "")
            info.s_Quote_IDchar = IsNull(dr("QuoteID"), "")
            info.s_PurchaseID = IsNull(dr("s_PurchaseID"), "")
            info.s_PurchaseIDchar = IsNull(dr("PurchaseID"), "")

            info.b_isDiscount = IsNull(dr("b_isDiscount"), False)
            info.b_isDiscountProduct = IsNull(dr("b_isDiscountProduct"), False)
            info.i_TermID = IsNull(dr("i_TermID"), 0)
            info.s_Creator = IsNull(dr("s_Creator"), "")
            info.s_Editor = IsNull(dr("s_Editor"), "")

            info.dt_Create = IsNull(dr("dt_Create"), Now)
            info.dt_Edit = IsNull(dr("dt_Edit"), Now)
            info.f_Commission = IsNull(dr("f_Commission"), 0)
            info.m_Commission = IsNull(dr("m_Commission"), 0)
            info.b_isDept = IsNull(dr("b_isDept"), False)
            info.b_isCash = IsNull(dr("b_isCash"), False)
            info.b_isCashAll = IsNull(dr("b_isCashAll"), False)
            info.b_isCashPart = IsNull(dr("b_isCashPart"), False)
            info.b_isCashPrepay = IsNull(dr("b_isCashPrepay"), False)
            info.IsFromDeposit = IsNull(dr("b3"), False)
            info.m_Cash = IsNull(dr("m_Cash"), 0)
            info.Counter_ID = IsNull(dr("s_Col1"), "")
            info.AfterDelivery = IsNull(dr("b1"), False)
            info.ObjectName = IsNull(dr("ObjName"), "")
            info.Address = IsNull(dr("Address"), "")
            info.Phone = IsNull(dr("s1"), "")
            info.TaxNo = IsNull(dr("MST"), "")
            info.Company = IsNull(dr("Company"), "")
            info.Cash = IsNull(dr("Cash"), 0)
            info.Transfer = IsNull(dr("Transfer"), 0)
            info.Bank_ID = IsNull(dr("Bank_ID"), "")
            info.ScandCard = IsNull(dr("ScandCard"), 0)
            info.CardNumber = IsNull(dr("CardNumber"), "")
            info.CardType = IsNull(dr("s_Col5"), "")
            info.GiftID = IsNull(dr("s3"), "")
            info.m_ValueGift = IsNull(dr("v3"), 0)

            info.m_MoneyBack = IsNull(dr("m_MoneyBack"), 0)

            info.s_IDFromHQ = IsNull(dr("s_IDFromHQ"), "")
            info.CashPay = IsNull(dr("v2"), 0)
            info.CurrPayment = IsNull(dr("s_Col4"), "")
            info.CurrTransfer = IsNull(dr("s_Col3"), "")
            If dr.Table.Columns.Contains("ObjIDVAT") Then
                info.TotalUnit = dr("ObjIDVAT").ToString
            End If
            If dr.Table.Columns.Contains("Diem") Then
                info.Diem = IsNull(dr("Diem"), 0)
            End If
            If dr.Table.Columns.Contains("MaThe") Then
                info.MaThe = dr("MaThe").ToString
            End If
            If dr.Table.Columns.Contains("NationID") Then
                info.Store_ID = dr("NationID").ToString
            End If
            If dr.Table.Columns.Contains("s_Col2") Then
                info.NVGiao = dr("s_Col2").ToString
            End If
            If dr.Table.Columns.Contains("Machinhanh") Then
                info.Machinhanh = IsNull(dr("Machinhanh"), 0)
            End If
            ' fullInfo costs two extra queries, for detail lines and service lines, keyed by s_ID.
            If fullInfo Then
                'Detail
                Dim dalDetail As New DALPR_OrderDetail
                info.arrDetail = dalDetail.getInfo(info.s_ID)
                info.arrService = dalDetail.getInfoService(info.s_ID)

            End If

        End If

        Return info

    End Function
    ''' <summary>
    ''' Returns the order date from v_fullorder. If the first query yields no table, it is run once
    ''' more. With no row it returns Nothing, which for Date is the default date value.
    ''' </summary>
    Public Function getOrderDate(ByVal ID As String) As Date

        Dim dt As DataTable = Me.getTableSQL("select dt_OrderDate from v_fullorder where s_ID=@s_ID", New System.Data.SqlClient.SqlParameter("@s_ID", ID))
        If dt Is Nothing Then
            dt = Me.getTableSQL("select dt_OrderDate from v_fullorder where s_ID=@s_ID", New System.Data.SqlClient.SqlParameter("@s_ID", ID))
        End If
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)("dt_OrderDate")
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' A non-numeric ID is matched on s_ID. A numeric ID is treated as an i_IDSort position, and
    ''' the method returns the neighbouring order instead: for "15" with isNext True, the lowest
    ''' i_IDSort above 15; with isNext False, the highest below 15. It returns Nothing when there is
    ''' no table or no row.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, ByVal fullInfo As Boolean, Optional ByVal isNext As Boolean = False) As MLS_Order
        Dim sSQL As String = ""
        If Not IsNumeric(ID) Then
            sSQL = "Select TOP 1 * from V_Orders where [s_ID]=@s_ID"
        Else
            sSQL = "Select TOP 1 * from V_Orders"
            If isNext Then
                sSQL &= " where i_IDSort>@s_ID"
                sSQL &= " Order by i_IDSort asc"
            Else
                sSQL &= " where i_IDSort<@s_ID"
                sSQL &= " Order by i_IDSort desc"
            End If
        End If
        Dim dt As DataTable = Me.getTableSQL(sSQL, New SqlParameter("@s_ID", ID))
        If dt Is Nothing Then
            Return Nothing
        Else
            If dt.Rows.Count > 0 Then
                Return Me.setInfo(dt.Rows(0), fullInfo)
            Else
                Return Nothing
            End If
        End If
    End Function
    ''' <summary>
    ''' Looks the order up by its s_Order_ID code rather than s_ID and never loads detail lines.
    ''' </summary>
    Public Function getInfoByCode(ByVal ID As String) As MLS_Order
        Dim sSQL As String = ""

        sSQL = "Select TOP 1 * from V_Orders where [s_Order_ID]=@s_ID"

        Dim dt As DataTable = Me.getTableSQL(sSQL, New SqlParameter("@s_ID", ID))
        If dt Is Nothing Then
            Return Nothing
        Else
            If dt.Rows.Count > 0 Then
                Return Me.setInfo(dt.Rows(0), False)
            Else
                Return Nothing
            End If
        End If
    End Function


End Class
