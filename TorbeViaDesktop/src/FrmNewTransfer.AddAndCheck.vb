' Manages the line items of a stock transfer form: adding products by barcode or from the product
' picker grid, removing lines, validating the whole transfer, and building the transfer object to
' save. AddMultiProduct decides which products to add and in what quantity, then calls AddProduct
' once per product. AddProduct writes into the IList(Of MPR_TranDetail) bound to grid.
' CalTotalDiscount and FocusQuantityGrid then refresh the total label and move the cursor to the
' last quantity cell. CheckOK runs the header checks in a fixed order and ends with checkProduct
' on the grid's list. setInfo reads the same controls and list to fill unit ids, exchange rates
' and prices per line, and the grid's list is the shared state that every method casts back from
' grid.DataSource.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms

Partial Public Class FrmNewTransfer
    Inherits System.Windows.Forms.Form

#Region "Khai bao"

#End Region
#Region "Khu vuc add, Xoa product"

    ''' <summary>
    ''' Adds one product line, or adds Qty to an existing line with the same product id and unit
    ''' when mbc.isSumQty is set; a Product_ID whose info comes back with an empty s_ID is ignored
    ''' silently.
    ''' </summary>
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double)
        Dim pd As MProduct = bPro.getInfo(Product_ID, False)
        'Kiểm tra product có tồn tại.

        If pd.s_ID = "" Then Exit Sub
        'Kiểm tra lưới có được tạo nguồn dữ liệu hay chưa
        If grid.DataSource Is Nothing Then grid.DataSource = New List(Of MPR_TranDetail)
        Dim lst As IList(Of MPR_TranDetail) = DirectCast(grid.DataSource, IList(Of MPR_TranDetail))

        Dim detail As New MPR_TranDetail
        ' i_IDsort is the 1-based position, so with 3 lines already present the new one gets 4;
        ' RemoveProduct renumbers after deletes.
        detail.i_IDsort = lst.Count + 1
        detail.s_Product_ID = pd.s_ID
        detail.ProductIDchar = pd.s_Product_ID
        detail.s_Product_Name = pd.s_Name
        detail.s_Specification = pd.s_Specification
        'Quy cách hàng
        detail.s_Quantification = pd.s_Quantification
        'Màu hàng
        detail.s_Color = pd.s_Color
        'Trong luong bi
        detail.i_Grossweight = pd.i_Grossweight
        'Trong luong tinh
        detail.i_Netweight = pd.i_Netweight

        detail.f_QD1 = 0
        detail.f_QD2 = 0
        detail.f_QD3 = 0
        detail.f_QD4 = 0
        detail.f_QD5 = 0

        detail.f_Quantity = Qty

        detail.s_StoreSource = ""
        detail.s_StoreDes = ""
        'Lay ty gia so luong sau khi da quy doi
        With bPro.getListUnitSale("", "", pd.s_ID)


            ' The unit is taken from the first unit row listed for the product; quotes are doubled
            ' so an id containing ' does not break the Select filter, a null converted quantity
            ' counts as 1, and the price stays zero until setInfo fills it.
            Dim row() As DataRow = .Select("s_Product_ID='" & pd.s_ID.ToString.Replace("'", "''") & "'")
            If row.Length > 0 Then
                detail.s_Unit = CStr(IsNull(row(0)("s_Unit"), ""))
                detail.f_Exchange = CDbl(IsNull(row(0)("f_ConvertedQuantity"), 1))
                detail.m_Price = Decimal.Zero
            Else
                ' When the product has no unit rows, its base unit is used with an exchange of 1.
                detail.s_Unit = pd.s_Unit
                detail.f_Exchange = 1
                detail.m_Price = Decimal.Zero
            End If
        End With


        ' The merge matches on unit as well, but a new line always takes the first listed unit, so
        ' repeated adds of one product land on the same line.
        If mbc.isSumQty Then
            Dim blnApdumUnit As Boolean = False
            For Each item As MPR_TranDetail In lst

                If item.s_Product_ID = pd.s_ID AndAlso item.s_Unit = detail.s_Unit Then
                    With item
                        .f_Quantity += Qty

                    End With
                    blnApdumUnit = True
                    Exit For
                End If
            Next
            If blnApdumUnit Then
                ' A plain List raises no change events, so the grid must be told to reload after
                ' an item is edited or added directly.
                grid.Rows.Refresh(RefreshRow.ReloadData)
                Exit Sub
            End If
        End If
        detail.s_Note = ""


        lst.Add(detail)
        grid.Rows.Refresh(RefreshRow.ReloadData)


    End Sub
    ''' <summary>
    ''' Returns True after at least one add attempt; an empty barcode box leaves through Exit
    ''' Function with the default False. The quantity is 1 unless txtQuantity holds a number above
    ''' zero: "3" gives 3, while "0", "-2" or "abc" give 1.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim i As Integer = 0, f_Amount As Double = 0D
        Dim Path As String = ""

        Dim tbUnit As DataTable = DirectCast(GridProduct.DataSource, DataTable)

        f_Amount = 1
        If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
            f_Amount = CDbl(txtQuantity.Text)
        End If

        Dim s_Barcode As String, ProductiDchar As String, strUnit As String
        Path = ""
        If chkNoFilterProduct.Checked Or Barcode Then
            If txtBarcode.Text = "" Then Exit Function
            s_Barcode = txtBarcode.Text
            ' PhantichCan receives the barcode text and f_Amount; when it returns an empty string,
            ' the raw barcode text is used as the code.
            s_Barcode = PhantichCan(txtBarcode.Text, f_Amount)

            If s_Barcode = "" Then
                s_Barcode = txtBarcode.Text
            End If

            ProductiDchar = bPro.getCode(s_Barcode)
            If ProductiDchar = "" Then
                ' fShowMess alternates. When it is True, the message is shown, focus returns to
                ' the barcode box, and the flag turns False. The next unknown code only sets it
                ' back to True without a message. Both branches return False.
                If fShowMess Then
                    ShowMsgMultiLang(Msg:="Mã hàng chưa được định nghĩa!", mCode:=1002)
                    txtBarcode.Focus()
                    fShowMess = False : Return False
                End If
                fShowMess = True
                Return False
            Else
                AddProduct(Product_ID:=ProductiDchar, Qty:=f_Amount)
            End If
        Else
            Dim i_row As UltraGridRow
            ' With more than one picker row selected, each selected row is added with the same
            ' quantity; otherwise only the active row is added, and a missing or header row (index
            ' -1) returns False with no change.
            If GridProduct.Selected.Rows IsNot Nothing AndAlso GridProduct.Selected.Rows.Count > 1 Then
                For Each i_row In GridProduct.Selected.Rows
                    AddProduct(Product_ID:=CStr(i_row.Cells("s_ID").Value), Qty:=f_Amount)
                Next
            Else
                i_row = GridProduct.ActiveRow
                If i_row Is Nothing OrElse i_row.Index = -1 Then Return False
                AddProduct(Product_ID:=CStr(CStr(i_row.Cells("s_ID").Value)), Qty:=f_Amount)
            End If
        End If
        CalTotalDiscount()
        FocusQuantityGrid()
        Return True
    End Function
    ''' <summary>
    ''' Puts the last grid row's f_Quantity cell into edit mode with its text selected so the
    ''' quantity can be typed at once; any exception is caught and ignored.
    ''' </summary>
    Private Sub FocusQuantityGrid()
        Try
            grid.Focus()
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Selected = True
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub RemoveProduct()
        Dim Row As UltraGridRow = grid.ActiveRow
        If Row Is Nothing Then Exit Sub
        If Row.Index = -1 Then Exit Sub
        ' False suppresses the grid's delete confirmation prompt.
        Row.Delete(False)
        Dim lst As IList(Of MPR_TranDetail) = DirectCast(grid.DataSource, IList(Of MPR_TranDetail))
        For i As Integer = 0 To lst.Count - 1
            Dim detail As MPR_TranDetail = lst(i)
            detail.i_IDsort = i + 1
        Next
        Dim f_Amount As Double = 0
        If grid.Rows.Count > 0 Then
            For i As Integer = 0 To grid.Rows.Count - 1
                f_Amount += grid.Rows(i).Cells("f_Quantity").Value
            Next
            ' The first remaining row is selected; with no rows left, the label shows a total of
            ' 0.
            grid.Rows(0).Selected = True
        End If
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & f_Amount
        ' Rewrites LabelCount with the same total in CalTotalDiscount's own format.
        Call CalTotalDiscount()
    End Sub
    ''' <summary>
    ''' Sums the raw f_Quantity cell of every grid row, without applying f_Exchange, and shows the
    ''' total in LabelCount; quantities 2 and 3.5 give 5.5.
    ''' </summary>
    Private Sub CalTotalDiscount()
        Dim i As Integer = 0, totalDiscountPer As Double = 0D
        For i = 0 To grid.Rows.Count - 1
            totalDiscountPer = totalDiscountPer + grid.Rows(i).Cells("f_Quantity").Value
        Next
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & totalDiscountPer.ToString()
        LabelCount.Visible = True
    End Sub

#End Region
#Region "Kiem tra du lieu"

    ''' <summary>
    ''' Stops at the first bad line with a message naming its 1-based line number. The unit must be
    ''' one listed for the product, and a quantity of exactly zero is rejected, while a negative
    ''' quantity passes this check.
    ''' </summary>
    Private Function checkProduct(ByVal arr As IList(Of MPR_TranDetail)) As Boolean
        Dim tb As DataTable = DirectCast(GridProduct.DataSource, DataTable)

        Dim tbCopy As New DataTable
        tbCopy.Columns.Add("s_Product_ID")
        tbCopy.Columns.Add("s_Product_IDchar")
        tbCopy.Columns.Add("s_Name")
        tbCopy.Columns.Add("f_Quantity")

        For i As Integer = 0 To arr.Count - 1
            Dim f_Amount As Double = 0, dr As DataRow
            Dim detail As MPR_TranDetail = arr(i)
            Dim dt As DataTable = bPro.getListUnitSale("", "", detail.s_Product_ID)

            Dim rows() As DataRow = dt.Select("s_Product_ID='" & detail.s_Product_ID.Trim().Replace("'", "''") & "' and s_Unit='" & detail.s_Unit.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                ShowMsgMultiLang("Đơn vị tính mặt hàng: [" & detail.s_Product_Name & "] ở dòng thứ: " & CStr(i + 1) & " không hợp lệ !", 283)
                Return False
            End If
            If detail.f_Quantity = 0 Then
                ShowMsgMultiLang("Số lượng mặt hàng: [" & detail.s_Product_Name & "] ở dòng thứ: " & CStr(i + 1) & " không hợp lệ !", 1179)
                Return False
            End If
            ' tbCopy sums quantity × f_ConvertedQuantity per product (null counts as 1). For
            ' example, 3 boxes converting at 12 plus 5 pieces converting at 1 of the same product
            ' give 41.
            Dim row() As DataRow = tbCopy.Select("s_Product_ID='" & detail.s_Product_ID.Trim().Replace("'", "''") & "'")
            If row.Length = 0 Then
                dr = tbCopy.NewRow()
                dr("s_Product_ID") = detail.s_Product_ID
                dr("s_Product_IDchar") = detail.ProductIDchar
                dr("s_Name") = detail.s_Product_Name
                f_Amount = detail.f_Quantity * CDbl(IsNull(rows(0)("f_ConvertedQuantity"), 1))
                dr("f_Quantity") = f_Amount
                tbCopy.Rows.Add(dr)
            Else
                f_Amount = detail.f_Quantity * CDbl(IsNull(rows(0)("f_ConvertedQuantity"), 1))
                row(0)("f_Quantity") += f_Amount
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order; the first failure shows its message, usually focuses the
    ''' offending control, and returns False, so True means every check passed.
    ''' </summary>
    Private Function CheckOK() As Boolean
        ' Permission f_SecA applies to a new transfer (empty txtSID) and f_SecE to an existing
        ' one.
        Dim blnA As Boolean = f_SecA
        If Not txtSID.Text = "" Then
            blnA = f_SecE
        End If
        If Not blnA Then Return False

        ' In demo mode, saving is refused when CheckLimitRecord reports that the record limit is
        ' reached.
        If m_fDemo Then
            Dim bPub As New BPublic
            Dim fCheck As Boolean = bPub.CheckLimitRecord(BPublic.TypeNumber.BoTrungTam, m_RecordLimit)

            If fCheck Then
                ShowMsg(Msg:=m_strMsgDemo, Caption:=m_MsgCaption)
                Return False
            End If
        End If
        If CheckCloseBook() Then
            ShowMsgMultiLang(Msg:="Người dùng không được cấp quyền sau khi đã khóa sổ!", mCode:=361)
            Return False
        End If

        ' Each combo gets two checks: typed text that matches no list row means "does not exist",
        ' and an empty value means "not chosen".
        If cboStoreSource.SelectedRow Is Nothing AndAlso cboStoreSource.Text <> "" Then
            ShowMsgMultiLang(Msg:="Kho nguồn không tồn tại!", mCode:=398)
            cboStoreSource.Focus() : Return False
        End If

        If cboStoreSource.Value = "" Then
            ShowMsgMultiLang(Msg:="Chưa chọn kho nguồn!", mCode:=399)
            cboStoreSource.Focus() : Return False
        End If

        If cboStoreDes.SelectedRow Is Nothing AndAlso cboStoreDes.Text <> "" Then
            ShowMsgMultiLang(Msg:="Kho đích không tồn tại!", mCode:=400)
            cboStoreDes.Focus() : Return False
        End If

        If cboStoreDes.Value = "" Then
            ShowMsgMultiLang(Msg:="Chưa chọn kho đích !", mCode:=401)
            cboStoreDes.Focus() : Return False
        End If
        ' The source and destination stores are compared after trimming, so "K1" and " K1" count
        ' as the same store.
        If cboStoreSource.Value.ToString.Trim().Replace("'", "''") = cboStoreDes.Value.ToString.Trim().Replace("'", "''") Then
            ShowMsgMultiLang(Msg:="Kho lấy hàng và kho nhận hàng trùng nhau !", mCode:=402)
            cboStoreDes.Focus() : Return False
        End If
        ' The user needs the R right on the source store.
        Dim permit As MFuncRight = getPermitStore(m_UIDLogin, CStr(cboStoreSource.Value))
        If Not permit.R Then
            Dim msg As String = "Người dùng không được phép thao tác trên kho hàng: [" & cboStoreSource.Text & "]"
            If Not (m_Lang = 1) Then
                msg = clsLang.getLang(m_Lang, 969) & ": [" & cboStoreSource.Text & "]"
            End If
            ShowMsg(Msg:=msg, Caption:=m_MsgCaption)
            Return False
        End If

        If txtNumID.Text = "" Then
            ShowMsgMultiLang(Msg:="Chưa nhập đầy đủ thông tin số phiếu !", mCode:=304)
            txtNumID.Focus() : Return False
        End If
        If txtDateID.Text = "" Then
            ShowMsgMultiLang(Msg:="Chưa nhập đầy đủ thông tin số phiếu !", mCode:=304)
            txtDateID.Focus() : Return False
        End If

        ' The number is "number-date", the same form setInfo stores in s_NumberID. On a duplicate,
        ' answering Yes calls getNumberID and validation continues; any other answer fails.
        Dim s As String = txtNumID.Text & "-" & txtDateID.Text

        If b.CheckDulicate(s, txtSID.Text) Then
            If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            End If
            getNumberID()
        End If

        If cboEmpSource.SelectedRow Is Nothing AndAlso cboEmpSource.Text <> "" Then
            ShowMsgMultiLang(Msg:="Nhân viên giao hàng không tồn tại!", mCode:=403)
            cboEmpSource.Focus() : Return False
        End If
        ' An employee value of "-1" is treated the same as an empty one.
        If cboEmpSource.Value = "" Or cboEmpSource.Value = "-1" Then
            ShowMsgMultiLang(Msg:="Chưa chọn nhân viên giao hàng!", mCode:=404)
            cboEmpSource.Focus() : Return False
        End If

        If cboEmpDes.SelectedRow Is Nothing AndAlso cboEmpDes.Text <> "" Then
            ShowMsgMultiLang(Msg:="Nhân viên nhận hàng không tồn tại!", mCode:=405)
            cboEmpDes.Focus() : Return False
        End If
        If cboEmpDes.Value = "" Or cboEmpDes.Value = "-1" Then
            ShowMsgMultiLang(Msg:="Chưa chọn nhân viên nhận hàng!", mCode:=406)
            cboEmpDes.Focus() : Return False
        End If

        If cboEmpSource.Value.ToString.Trim().Replace("'", "''") = cboEmpDes.Value.ToString.Trim().Replace("'", "''") Then
            ShowMsgMultiLang(Msg:="Nhân viên giao và nhân viên nhận không được trùng nhau !", mCode:=407)
            cboEmpSource.Focus() : Return False
        End If
        ' UpdateData commits a pending cell edit so that the row count and checkProduct see the
        ' typed values.
        grid.UpdateData()
        If grid.Rows.Count = 0 Then ShowMsgMultiLang(Msg:="Chưa chọn hàng", mCode:=309) : Return False

        Dim lst As IList(Of MPR_TranDetail) = DirectCast(grid.DataSource, IList(Of MPR_TranDetail))
        If Not checkProduct(lst) Then Return False

        'Kiem tra mat hang to hien loi 
        If Not KiemTradulieuHople(grid, "s_Product_Name", "f_Quantity", "", "", "", "") Then Return False

        Return True
    End Function
#End Region
#Region "Set ket qua"
    ''' <summary>
    ''' Builds the header from the form controls and completes each detail line in place. arrDetail
    ''' is the grid's own list, so the grid's data carries these changes, and creator and editor are
    ''' both the current login.
    ''' </summary>
    Private Function setInfo() As MLS_Trans
        Dim mP As New MLS_Trans

        mP.s_ID = txtSID.Text
        mP.s_NumberID = txtNumID.Text & "-" & txtDateID.Text
        mP.dt_DayMonth = dtOrderDate.Value
        mP.s_StoreSource = CStr(cboStoreSource.Value)
        mP.s_StoreDes = CStr(cboStoreDes.Value)
        mP.s_EmpSource = CStr(cboEmpSource.Value)
        mP.s_EmpDes = CStr(cboEmpDes.Value)
        mP.s_Note = txtNote.Text
        mP.s_Creator = m_UIDLogin
        mP.s_Editor = m_UIDLogin
        grid.UpdateData()
        Dim lst As IList(Of MPR_TranDetail) = DirectCast(grid.DataSource, IList(Of MPR_TranDetail))

        Dim i As Integer = 0
        ' tbNumber is created anew on each call and passed to the price lookup for every line.
        tbNumber = New DataTable
        tbNumber.Columns.Add("NumberID")
        tbNumber.Columns.Add("Product_ID")
        tbNumber.Columns.Add("Qty", GetType(Double))
        tbNumber.Columns.Add("Price", GetType(Double))
        While i < lst.Count
            Dim detail As MPR_TranDetail = lst.Item(i)
            Dim dt As DataTable = bPro.getListUnitSale("", "", detail.s_Product_ID)

            ' Each call gives every line a fresh GUID as its s_ID.
            detail.s_ID = Guid.NewGuid.ToString()
            Dim rows() As DataRow = dt.Select("s_Product_ID='" & detail.s_Product_ID.Replace("'", "''") & "' and s_Unit='" & detail.s_Unit.Replace("'", "''") & "'")
            ' When the unit matches, s_UnitID takes the unit row's s_ID and f_Exchange is
            ' refreshed; otherwise s_UnitID takes the unit name and f_Exchange keeps the value set
            ' in AddProduct.
            If rows.Length > 0 Then
                detail.s_StoreSource = mP.s_StoreSource
                detail.s_StoreDes = mP.s_StoreDes
                detail.s_UnitID = CStr(rows(0)("s_ID"))
                detail.f_Exchange = CDbl(IsNull(rows(0)("f_ConvertedQuantity"), 1))
            Else
                detail.s_StoreSource = mP.s_StoreSource
                detail.s_StoreDes = mP.s_StoreDes
                detail.s_UnitID = detail.s_Unit
            End If
            detail.QuidoiDVT = QuidoiDVT(detail.s_Product_ID, detail.f_Quantity, detail.f_Exchange, detail.s_Unit, Nothing)

            ' The lookup is asked for the base quantity f_Exchange × f_Quantity, and its result is
            ' multiplied by f_Exchange. With exchange 12, quantity 2 and a returned 5, it asks for
            ' 24 and sets a price of 60. cboStoreSource must have an active row.
            detail.m_Price = detail.f_Exchange * b.getProductPriceAtMove(tbNumber, txtSID.Text, CStr(cboStoreSource.ActiveRow.Cells("s_ID").Value), detail.s_Product_ID, detail.f_Exchange * detail.f_Quantity, dtOrderDate.Value)
            ' Rows of tbNumber whose Product_ID is still empty are stamped with this line's s_ID,
            ' while rows stamped on earlier lines keep their ids.
            Dim rs() As DataRow = tbNumber.Select("Product_ID=''")
            For Each item As DataRow In rs
                item("Product_ID") = detail.s_ID
            Next


            i = i + 1
        End While
        mP.arrDetail = lst

        Return mP
    End Function

#End Region

End Class
