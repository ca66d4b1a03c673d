' Validates the lines of an outgoing slip before it is saved, first against the linked purchase
' order and then against stock on hand. checkProductInstock takes the edited lines (tbNew), the
' lines saved earlier for the slip (tbOld) and the slip ID, and reads form state such as
' _PurchaseID, m_isAllowOrderOver, m_CheckInstock, f_xuatam, m_Lang, _ID and the order date. A
' failing line either raises a Yes/No prompt, where Yes moves on to the next line, or shows a
' plain message and returns False. The method returns True only when no line has stopped it in
' either stage.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports TorbeVia.Ulti
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region " Biến cục bộ "
#End Region

#Region " Xử lý luồng dữ liệu kho "

    ''' <summary>
    ''' Returns False as soon as one line fails or the user answers No, so lines after that one are
    ''' not checked. The order stage runs over all lines before the stock stage starts.
    ''' </summary>
    Private Function checkProductInstock(ByVal s_ID As String, ByVal tbNew As DataTable, ByVal tbOld As DataTable) As Boolean
        Dim s_str As String = ""
        Dim drs() As DataRow = Nothing
        Dim tb As DataTable = Nothing
        Dim blsize() As DataRow = Nothing
        ' The grouped order detail is loaded once and reused for every line. tb stays Nothing when
        ' no purchase order is linked, and the branches below treat that as a separate case.
        If _PurchaseID <> "" Then
            tb = b.getPurchaseInfo_GroupDetail(_PurchaseID)
        End If
        ' A non-empty s_ID means the slip was saved before, so only the increase over the saved
        ' quantity is compared with the order.
        If s_ID <> "" Then
            For Each dr As DataRow In tbNew.Rows
                ' Single quotes are doubled so a product ID that contains an apostrophe still
                ' gives a valid Select filter.
                drs = tbOld.Select("s_Product_ID='" & dr("s_Product_ID").ToString().Replace("'", "''") & "'")
                ' A product that is not yet on the saved slip is checked with a saved quantity of 0.
                If drs.Length = 0 Then
                    drs = New DataRow() {tbOld.NewRow()}
                End If
                ' Always true after the blank-row substitution above.
                If drs.Length > 0 Then
                    If _PurchaseID <> "" Then
                        If tb IsNot Nothing Then
                            If tb.Rows.Count > 0 Then
                                blsize = tb.Select("s_Product_ID='" & dr("s_Product_ID").ToString().Replace("'", "''") & "'")
                                ' The product is not on the order, so any increase over the saved
                                ' quantity counts as exceeding the order.
                                If blsize.Length = 0 Then
                                    If dr("f_Quantity") - CDbl(IsNull(drs(0)("f_SumQuantity"), 0)) > 0 Then
                                        ' m_isAllowOrderOver turns the hard block into a Yes/No
                                        ' prompt. The same pattern repeats in every branch below.
                                        If m_isAllowOrderOver = True Then
                                            s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] có số lượng xuất vượt so với đơn đặt hàng, tiếp tục hay ngừng lại ?"
                                            ' Language 1 uses the inline Vietnamese text. Other
                                            ' languages use text 1349 from clsLang, prefixed only
                                            ' with the product name and not its code.
                                            If m_Lang <> 1 Then
                                                s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 1349)
                                            End If
                                            If ShowMsgYesNo(s_str, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                                Return False
                                            End If
                                        Else
                                            s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] có số lượng xuất vượt so với đơn đặt hàng !"
                                            If m_Lang <> 1 Then
                                                s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 1349)
                                            End If
                                            ShowMsg(s_str, m_MsgCaption)
                                            Return False
                                        End If
                                    End If
                                Else
                                    ' Example: saved 5 and new 8 gives an increase of 3. With
                                    ' f_QuantityOrder 2, 3 > 2 triggers the message. A new
                                    ' quantity of 7 gives an increase of 2, which passes.
                                    If dr("f_Quantity") - CDbl(IsNull(drs(0)("f_SumQuantity"), 0)) > CDbl(IsNull(blsize(0)("f_QuantityOrder"), 0)) Then
                                        If m_isAllowOrderOver = True Then
                                            s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] có số lượng xuất vượt so với đơn đặt hàng, tiếp tục hay ngừng lại ?"
                                            If m_Lang <> 1 Then
                                                s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 1349)
                                            End If
                                            If ShowMsgYesNo(s_str, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                                Return False
                                            End If
                                        Else
                                            s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] có số lượng xuất vượt so với đơn đặt hàng !"
                                            If m_Lang <> 1 Then
                                                s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 1349)
                                            End If
                                            ShowMsg(s_str, m_MsgCaption)
                                            Return False
                                        End If
                                    End If
                                End If
                            Else
                                ' The order returned no detail rows, so any increase on any line
                                ' is treated as not ordered or already issued (texts 508 and
                                ' 1346).
                                If dr("f_Quantity") - CDbl(IsNull(drs(0)("f_SumQuantity"), 0)) > 0 Then
                                    If m_isAllowOrderOver = True Then
                                        If ShowMsgMultiLangYesNo("Hàng trong phiếu xuất không có trong đơn đặt hàng hoặc đã xuất hết, tiếp tục hay ngừng lại ?", 508) = Windows.Forms.DialogResult.No Then
                                            Return False
                                        End If
                                    Else
                                        ShowMsgMultiLang("Hàng trong phiếu xuất không có trong đơn đặt hàng hoặc đã xuất hết !", 1346)
                                        Return False
                                    End If
                                End If
                            End If
                        Else
                            ' The order detail could not be loaded at all, and this is handled the
                            ' same way as an empty detail table.
                            If dr("f_Quantity") - CDbl(IsNull(drs(0)("f_SumQuantity"), 0)) > 0 Then
                                If m_isAllowOrderOver = True Then
                                    If ShowMsgMultiLangYesNo("Hàng trong phiếu xuất không có trong đơn đặt hàng hoặc đã xuất hết, tiếp tục hay ngừng lại ?", 508) = Windows.Forms.DialogResult.No Then
                                        Return False
                                    End If
                                Else
                                    ShowMsgMultiLang("Hàng trong phiếu xuất không có trong đơn đặt hàng hoặc đã xuất hết !", 1346)
                                    Return False
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Else
            ' New slip: there is no saved quantity, so the full line quantity is compared with the
            ' order. Without a linked order, this stage does nothing.
            If _PurchaseID <> "" Then
                If tb IsNot Nothing Then
                    If tb.Rows.Count > 0 Then
                        For Each dr As DataRow In tbNew.Rows
                            ' drs is reused here and now holds the order's rows for the product,
                            ' not saved slip rows.
                            drs = tb.Select("s_Product_ID='" & dr("s_Product_ID").ToString().Replace("'", "''") & "'")
                            If drs.Length = 0 Then
                                If m_isAllowOrderOver = True Then
                                    s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] không có trong đơn đặt hàng hoặc đã xuất hết, tiếp tục hay ngừng lại ?"
                                    If m_Lang <> 1 Then
                                        s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 508)
                                    End If
                                    If ShowMsgYesNo(s_str, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                        Return False
                                    End If
                                Else
                                    s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] không có trong đơn đặt hàng hoặc đã xuất hết !"
                                    If m_Lang <> 1 Then
                                        s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 1346)
                                    End If
                                    ShowMsg(s_str, m_MsgCaption)
                                    Return False
                                End If
                            Else
                                ' Example: quantity 10 against f_QuantityOrder 8 triggers the
                                ' message. Exactly 8 passes. Null values on either side count as
                                ' 0.
                                If (CDbl(IsNull(dr("f_Quantity"), 0)) > CDbl(IsNull(drs(0)("f_QuantityOrder"), 0))) Then
                                    If m_isAllowOrderOver = True Then
                                        s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] có số lượng xuất vượt so với đơn đặt hàng, tiếp tục hay ngừng lại ?"
                                        If m_Lang <> 1 Then
                                            s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 1349)
                                        End If
                                        If ShowMsgYesNo(s_str, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                            Return False
                                        End If
                                    Else
                                        s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] có số lượng xuất vượt so với đơn đặt hàng !"
                                        If m_Lang <> 1 Then
                                            s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 1349)
                                        End If
                                        ShowMsg(s_str, m_MsgCaption)
                                        Return False
                                    End If
                                End If
                            End If
                        Next
                    Else
                        ' The order has no detail rows, so one message covers the whole slip,
                        ' shown before any line is looked at.
                        If m_isAllowOrderOver = True Then
                            If ShowMsgMultiLangYesNo("Hàng trong phiếu xuất không có trong đơn đặt hàng hoặc đã xuất hết, tiếp tục hay ngừng lại ?", 508) = Windows.Forms.DialogResult.No Then
                                Return False
                            End If
                        Else
                            ShowMsgMultiLang("Hàng trong phiếu xuất không có trong đơn đặt hàng hoặc đã xuất hết !", 1346)
                            Return False
                        End If
                    End If
                Else
                    ' The order detail is Nothing. This gets slightly different inline wording,
                    ' but in other languages it uses the same texts 508 and 1346.
                    If m_isAllowOrderOver = True Then
                        If ShowMsgMultiLangYesNo("Hàng trong phiếu xuất không có trong đơn đặt hàng, tiếp tục hay ngừng lại ?", 508) = Windows.Forms.DialogResult.No Then
                            Return False
                        End If
                    Else
                        ShowMsgMultiLang("Hàng trong phiếu xuất không có trong đơn đặt hàng !", 1346)
                        Return False
                    End If
                End If
            End If
        End If
        Dim i_Check As Integer
        ' The stock stage is skipped only when stock checking is off and f_xuatam is set. i_Check
        ' is tested as a Boolean below, where 1 means run the check.
        If m_CheckInstock = False AndAlso f_xuatam = True Then
            i_Check = 0
        Else
            i_Check = 1
        End If
        If i_Check Then
            For Each dr As DataRow In tbNew.Rows
                ' Product details are fetched once per line. An empty s_ID on the result is how an
                ' unknown product shows up.
                Dim mPro As MProduct = clsPro.getInfo(dr("s_Product_ID"), False)
                ' An unknown product stops the save with a not-found message.
                If mPro.s_ID <> "" Then
                    ' Service items carry no stock and skip the quantity comparison.
                    If mPro.b_IsService = True Then
                        'Không check hàng Service
                    Else
                        Dim f_Quantity As Double = IsNull(dr("f_Quantity"), 0)
                        ' On-hand quantity for the line's own store and product as of the order
                        ' date shown on the form, with _ID passed along.
                        Dim f_InStock As Double = SlgHangTonKho(dr("Store_ID"), dr("s_Product_ID"), _ID, dtOrderDate.Value)
                        If tbOld Is Nothing = False Then
                            ' Quantities already saved on this slip for the product are added
                            ' back, so a line's own saved amount counts as available when the slip
                            ' is edited. Every matching saved row is summed. Example: on hand 4
                            ' and saved 3 gives 7 available, so a new quantity of 8 is blocked and
                            ' 7 passes.
                            Dim s_drs() As DataRow = tbOld.Select("s_Product_ID='" & dr("s_Product_ID").ToString().Replace("'", "''") & "'")
                            Dim s_sum As Double = 0
                            For Each ldr As DataRow In s_drs
                                s_sum = s_sum + ldr("f_SumQuantity")
                            Next
                            f_InStock = f_InStock + s_sum
                        End If
                        Dim f_InStockShow As Double = f_InStock
                        ' Equal quantity and stock passes. Only a strictly larger quantity fails.
                        If f_Quantity > f_InStock Then
                            ' Both branches block the save, and only the wording differs. Reaching
                            ' the Else branch means m_CheckInstock is off while f_xuatam is also
                            ' off, and the message adds that the user may not issue into negative
                            ' stock.
                            If m_CheckInstock Then
                                s_str = "Hàng: [" & mPro.s_Name & "] có mã là: [" & mPro.s_Product_ID & "] hiện có số lượng tồn là: [" & f_InStock & " " & mPro.s_Unit & "] nên không đủ số lượng xuất."
                                If m_Lang <> 1 Then
                                    ' Other languages combine texts 511 and 513 around the stock
                                    ' figure and unit, and use the line's name rather than the
                                    ' product record's name.
                                    s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 511) & ": [" & f_InStock & " " & mPro.s_Unit & "]" & clsLang.getLang(m_Lang, 513)
                                End If
                                ShowMsg(s_str, m_MsgCaption)
                                Return False
                            Else
                                s_str = "Hàng: [" & mPro.s_Name & "] có mã là: [" & mPro.s_Product_ID & "] hiện có số lượng tồn là: [" & f_InStock & " " & mPro.s_Unit & "] nên không đủ số lượng xuất . Người dùng không được cấp quyền xuất hàng âm !"
                                If m_Lang <> 1 Then
                                    s_str = "[" & dr("s_Name") & "]: " & clsLang.getLang(m_Lang, 511) & ": [" & f_InStock & " " & mPro.s_Unit & "]" & clsLang.getLang(m_Lang, 513)
                                End If
                                ShowMsg(s_str, m_MsgCaption)
                                Return False
                            End If
                        End If

                    End If
                Else
                    ' A product ID that is no longer in the product list stops the save, even when
                    ' stock checking would otherwise pass.
                    s_str = "Hàng: [" & dr("s_Name") & "] có mã là: [" & dr("s_Product_IDchar") & "] không tìm thấy trong danh sách hàng hóa !"
                    If m_Lang <> 1 Then
                        s_str = "[" & dr("s_Name") & "]" & clsLang.getLang(m_Lang, 1470)
                    End If
                    ShowMsg(s_str, m_MsgCaption)
                    Return False
                End If
            Next
        End If

        ' Reached only when no line returned False in the order stage or the stock stage.
        Return True
    End Function

#End Region

End Class
