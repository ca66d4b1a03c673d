' Validates the order detail lines passed in before the order is saved, showing a message and
' returning False at the first problem found. It may first compare each line's converted quantity
' with the amount still open on its purchase. Each line then gets its store filled in and is
' checked for serial number, sale unit, price, quantity and total, plus an optional check of sale
' price against import cost. Accepted quantities are summed per product and store in dtIn,
' together with the rows already in GridService. Those totals and the order's previously saved
' detail go to checkProductInstock, whose answer decides the final result. The store fields of the
' items in arr are changed in place.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region " Check product "
    ''' <summary>
    ''' Kiểm tra tính hợp lệ của thông tin trong lưới
    ''' </summary>
    Private Function checkProduct(ByVal arr As IList(Of MPR_OrderDetail)) As Boolean
        ' Holds one row per product and store pair with the running total in converted units.
        ' Columns are added without a type, so each holds strings and the += updates below rely on
        ' late-bound numeric conversion.
        Dim dtIn As New DataTable
        dtIn.Columns.Add("Store_ID")
        dtIn.Columns.Add("s_Product_ID")
        dtIn.Columns.Add("s_Product_IDchar")
        dtIn.Columns.Add("s_Name")
        dtIn.Columns.Add("f_Quantity")
        Dim Drs() As DataRow
        Dim drUnit() As DataRow
        Dim Dr As DataRow
        Dim idx As Integer
        Dim strStore_ID As String = ""
        If cboStore.Value IsNot Nothing Then
            strStore_ID = cboStore.Value
        End If
        ' The flag is 0 when mbc.IsXuatvuot is set or _PurchaseID is empty, and 1 otherwise. The
        ' If below treats any nonzero Integer as True.
        Dim xacNhanXuatVuot As Integer
        If mbc.IsXuatvuot Then
            xacNhanXuatVuot = 0
        Else
            If _PurchaseID = "" Then
                xacNhanXuatVuot = 0
            Else
                xacNhanXuatVuot = 1
            End If
        End If
        If xacNhanXuatVuot Then
            For Each obj As MPR_OrderDetail In arr
                If obj.s_PurchaseID <> "" Then
                    ' Example: f_Convert 12 and f_Quantity 3 give 36; if the remaining amount
                    ' returned here is 30, the line is rejected.
                    Dim conLai As Double = b.slgDatchuaxuat(obj.s_PurchaseID, _ID)
                    If (obj.f_Convert * obj.f_Quantity) > conLai Then
                        ShowMsg("Mặt hàng [" & obj.Product_IDchar & "] số lượng xuất vượt số lượng đặt", "Thông báo")
                        Return False
                    End If
                End If
            Next
        End If

        idx = 0
        Dim CoQuyenSuaGia As Boolean = False
        ' Permission 148 is read only when price checking is on; otherwise CoQuyenSuaGia stays
        ' False and is never used.
        If PhanQuyenGiaban Then
            CoQuyenSuaGia = getPermitFunc(m_UIDLogin, 148).R
        End If

        Do While idx < arr.Count
            Dim qty As Double = 0
            With arr(idx)
                'Kiểm tra kho
                If (.s_Store_ID = "") Then
                    ' A line with no store takes the combo's store. When multi-store is off, the
                    ' next If forces every line to the combo store, even lines that already had
                    ' one.
                    .s_Store_ID = strStore_ID
                    .StoreName = cboStore.Text
                End If
                If Not m_isMultiStore Then
                    .s_Store_ID = strStore_ID
                End If
                'Kiểm tra Serial
                If m_NXSerial And CheckProductIsSerialNO(.s_Product_ID) Then
                    If .SerialNO = "" Then
                        ShowMsgMultiLang("SERIAL mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 1344)
                        Return False
                    End If
                    'Kiểm tra trùng lặp
                    Dim idxa As Integer
                    ' Only later lines are compared, so each duplicate pair is caught while
                    ' processing its first line. The match ignores case and surrounding spaces.
                    idxa = idx + 1
                    Dim CheckDupSerial As Boolean = False
                    Do While idxa < arr.Count And Not CheckDupSerial
                        If .SerialNO.Trim.ToLower = arr(idxa).SerialNO.Trim.ToLower Then
                            CheckDupSerial = True
                            ShowMsgMultiLang("SERIAL mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " đã có !", 1071)
                            Return False
                        End If
                        idxa = idxa + 1
                    Loop
                    ' A serial line stands for one unit, so any quantity other than 1 is rejected.
                    If .f_Quantity <> 1 Then
                        ShowMsgMultiLang("SERIAL mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " số lượng không hợp lệ !", 1344)
                        Return False
                    End If
                    If Not b.CheckSerialNO(_ID, .s_Product_ID, .SerialNO, .s_Store_ID) Then
                        ShowMsgMultiLang("SERIAL mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 1344)
                        Return False
                    End If
                End If
                'Kiểm tra ĐVT
                Dim tbUnit As DataTable = clsPro.getListUnitSale("", "", .s_Product_ID)
                ' Single quotes are doubled so product and unit values cannot break the
                ' DataTable.Select filter.
                drUnit = tbUnit.Select("s_Product_ID='" & .s_Product_ID.Trim.Replace("'", "''") & "' and s_Unit='" & .s_Unit.Replace("'", "''") & "'")
                'Trường hợp mặt hàng trong đơn đặt không còn Đơn vị tính
                If drUnit.Length = 0 Then
                    ShowMsg("Đơn vị tính mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 283)
                    Return False
                End If
                If .m_Price < 0 Then
                    ShowMsgMultiLang("Đơn giá mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 1003)
                    Return False
                End If
                ' A zero price passes only when AllowZero is set. A negative price was already
                ' rejected just above.
                If .m_Price = 0 Then
                    If Not AllowZero Then
                        ShowMsgMultiLang("Đơn giá mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không được = 0 !", 1003)
                        Return False
                    End If
                End If
                If .f_Quantity = 0 Then
                    ShowMsgMultiLang("Số lượng mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 333)
                    Return False
                End If
                If .m_Total < 0 Then
                    ShowMsgMultiLang("Thành tiền mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 1177)
                    Return False
                End If
                If PhanQuyenGiaban Then
                    Dim GiaNhap As Double = 0
                    Dim PriceImport As MPR_ImportDetail = bImport.getPriceNear(.s_Product_ID, "")
                    If Not PriceImport Is Nothing Then
                        ' Import cost per base unit, from the latest import or from the product's
                        ' purchase price. Example: m_Price 100, m_Discount 10, f_Discount 10,
                        ' f_Discount2 0, f_QD1 0, f_Convert 2 gives 90 × 0.9 / 2 = 40.5, rounded
                        ' through m_strFormatCur.
                        GiaNhap = CDbl(Format((CDbl(PriceImport.m_Price - PriceImport.m_Discount) * (1 - PriceImport.f_Discount / 100) * (1 - PriceImport.f_Discount2 / 100) * (1 - PriceImport.f_QD1 / 100)) / PriceImport.f_Convert, m_strFormatCur))
                    Else
                        GiaNhap = clsPro.getInfo(.s_Product_ID, False).m_UnitPurchase
                    End If
                    ' Sale price per base unit. Example: m_Total 120, f_Quantity 2, f_Convert 3
                    ' gives 20. f_Quantity was checked nonzero above.
                    Dim PriceSale As Double = CDbl(Format(CDbl(.m_Total) / (.f_Quantity * .f_Convert), m_strFormatCur))
                    'Đã nhập dữ liệu hết => bây giờ kiểm tra giá bán.
                    If PriceSale < GiaNhap Then
                        ' Users with permission 148 may confirm a below-cost price with Yes;
                        ' anyone else is stopped.
                        If CoQuyenSuaGia Then
                            If ShowMsgYesNo("Mặt hàng [" & .Product_Name & "] bán thấp hơn giá: " & Format(GiaNhap, m_strFormatCur) & vbCrLf & "Chọn YES để tiếp tục, Chọn No để xem lại", "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                                Return False
                            End If
                        Else
                            ShowMsg("Mặt hàng [" & .Product_Name & "] bán thấp hơn giá: " & Format(GiaNhap, m_strFormatCur), "Thông báo")
                            Return False
                        End If
                    End If
                End If
                'Tìm dòng có cùng sản phẩm và kho để cộng dồn số lượng
                Drs = dtIn.Select("s_Product_ID='" & .s_Product_ID.Trim.Replace("'", "''") & "' and Store_ID='" & .s_Store_ID.Replace("'", "''") & "'")
                If Drs.Length = 0 Then
                    Dim rowPur As DataRow()

                    rowPur = tbUnit.Select("s_Unit='" & .s_Unit.Replace("'", "''") & "' and s_Product_ID='" & .s_Product_ID.Trim.Replace("'", "''") & "'")

                    If rowPur.Length > 0 Then
                        ' Example: 5 of a unit whose f_ConvertedQuantity is 12 adds 60. A null
                        ' factor counts as 0.
                        qty = .f_Quantity * CDbl(IsNull(rowPur(0)("f_ConvertedQuantity"), 0)) 'Đơn vị quy đổi tương ứng với mặt hàng
                    Else
                        ShowMsgMultiLang("Đơn vị tính mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 283)
                        Return False
                    End If
                    Dr = dtIn.NewRow
                    Dr("s_Product_ID") = .s_Product_ID
                    Dr("s_Product_IDchar") = .Product_IDchar
                    Dr("s_Name") = .Product_Name
                    Dr("Store_ID") = .s_Store_ID
                    Dr("f_Quantity") = qty
                    dtIn.Rows.Add(Dr)
                Else
                    'Cộng dồn bản ghi
                    Dim rowPur As DataRow()
                    rowPur = tbUnit.Select("s_Unit='" & .s_Unit.Replace("'", "''") & "' and s_Product_ID='" & .s_Product_ID.Trim.Replace("'", "''") & "'")

                    If rowPur.Length > 0 Then
                        qty = .f_Quantity * CDbl(IsNull(rowPur(0)("f_ConvertedQuantity"), 0))
                    Else
                        ShowMsgMultiLang("Đơn vị tính mặt hàng: [" & .Product_Name & "] ở dòng thứ: " & .i_Ordinal & " không hợp lệ !", 283)
                        Return False
                    End If
                    ' Adds this line's converted quantity to the row created by an earlier line
                    ' for the same product and store.
                    Drs(0)("f_Quantity") += qty
                End If
            End With
            idx = idx + 1
        Loop
        'Update thông tin trên lưới để lưu dữ liệu vào cột ẩn
        If GridService.ActiveRow IsNot Nothing Then
            ' Commits any pending edit on the active grid row so its values reach the bound list
            ' before the DataSource is read below.
            GridService.ActiveRow.Update()
        End If
        'ÐÃ KIỂM TRA NHẬP LIỆU NGOÀI LƯỚI
        'Bây giờ kiểm tra dữ liệu trên Grid nếu đã nhập trước đó
        If GridService.Rows.Count > 0 Then
            ' Rows already in the grid are merged into the same product and store totals, using
            ' their stored f_Quantity converted by f_Convert.
            Dim iList As IList(Of MPR_OrderDetail) = GridService.DataSource
            idx = 0
            Do While idx < iList.Count
                Dim obj As MPR_OrderDetail = iList.Item(idx)
                Drs = dtIn.Select("s_Product_ID='" & obj.s_Product_ID.Trim.Replace("'", "''") & "' and Store_ID='" & obj.s_Store_ID.Replace("'", "''") & "'")
                If Drs.Length = 0 Then
                    Dr = dtIn.NewRow
                    Dr("s_Product_ID") = obj.s_Product_ID
                    Dr("s_Product_IDchar") = obj.Product_IDchar
                    Dr("s_Name") = obj.Product_Name
                    Dr("Store_ID") = obj.s_Store_ID
                    ' Unlike the lines above, these rows are converted with their own f_Convert
                    ' instead of the unit table.
                    Dr("f_Quantity") = obj.f_Quantity * obj.f_Convert
                    dtIn.Rows.Add(Dr)
                Else
                    Drs(0)("f_Quantity") += obj.f_Quantity * obj.f_Convert
                End If
                idx = idx + 1
            Loop
        End If

        Dim oldDetail As DataTable
        ' A new order has no _ID, so no previous detail is passed. Otherwise the saved detail for
        ' _ID goes to the stock check with the totals.
        If _ID = "" Then
            oldDetail = Nothing
        Else
            oldDetail = b.getListOldOrderDetail(_ID)
        End If
        If Not checkProductInstock(_ID, dtIn, oldDetail) Then
            Return False
        End If
        ' Reached only after every line and the stock check pass.
        Return True
    End Function
#End Region
End Class
