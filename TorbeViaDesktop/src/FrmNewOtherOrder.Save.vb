' Builds, checks and saves an "other issue" stock order from the form's header fields and its
' detail grid, and fills that grid from products or from an incoming dataset. Save drives the main
' path: it commits grid edits and totals, runs CheckOK, turns the form into an MLS_Order with
' setInfo, logs an audit event, writes through cls.UPDATEDB, then does follow-up work such as the
' upload, check-store linking and stock refresh. AddProduct is the one place grid rows are made;
' AddInfoHQ fills the grid with it from the dataset that SetInfoFromHQ stored. State shared across
' calls includes s_NumberDownload, which AddInfoHQ sets, setInfo copies and Save clears, and
' clsUploadHQ, which is created on first use.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win

Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the guards in order and returns False at the first one that fails, after showing a
    ''' message and usually moving focus. It returns True only when every guard passes. The last
    ''' step never fails: a duplicate order number just gets a fresh one.
    ''' </summary>
    Private Function CheckOK() As Boolean
        ' Starts from f_SecA, but for an existing record (txtSID filled) it uses f_SecE instead.
        ' An existing record that came from TraBH_ID is always refused.
        Dim f_SecA2 As Boolean = f_SecA
        If txtSID.Text <> "" Then
            If TraBH_ID <> "" Then
                ShowMsg("Phiếu được tạo từ trả BHSC!", "Thông báo")
                Return False
            Else
                f_SecA2 = f_SecE
            End If
        End If
        If Not f_SecA2 Then Return False

        'check phien ban dung thu
        If m_fDemo Then
            ' Applies only in demo mode. CheckLimitRecord returning True means m_RecordLimit has
            ' been reached, so the save is refused.
            Dim clsPub As New BPublic
            Dim f As Boolean = clsPub.CheckLimitRecord(BPublic.TypeNumber.Second, m_RecordLimit)
            If f Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                Return False
            End If
        End If

        If (CheckCloseBook()) Then 'neu ngay lap phieu nho hon ngay da khoa so thi ko cho sua doi
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 303)
            Return False
        End If

        ' The stock-balance lock is checked against the new date and, for an existing order, also
        ' against the date it had when loaded (dtOLDDate). This stops an order being moved out of
        ' a locked period.
        If KiemTraChotHangton("", dtDate.Value) Then
            Return False
        End If
        If txtSID.Text <> "" Then
            If KiemTraChotHangton("", dtOLDDate) Then Return False
        End If

        If cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboObject.Focus()
            Return False
        End If

        ' Besides Nothing, both an empty value and "-1" count as no store chosen.
        If cboStore.Value = "" Or cboStore.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        End If
        'check cho phep
        Dim mr As MFuncRight = ModMain.getPermitStore(m_UIDLogin, cboStore.Value)
        If Not mr.R Then
            ShowMsg("Người dùng không được phép thao tác trên kho hàng: [" & cboStore.Text & "]", m_MsgCaption)
            ' In any language other than 1, the localized message is shown after the Vietnamese
            ' one, so the user sees two boxes.
            If m_Lang <> 1 Then ShowMsg(clsLang.getLang(m_Lang, 969) & ": [" & cboStore.Text & "]", m_MsgCaption)
            Return False
        End If

        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If
        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If

        If cboModeOrder.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn phương thức xuất !", 306)
            cboModeOrder.Focus()
            Return False
        End If
        If cboModeOrder.Value = "" Or cboModeOrder.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn phương thức xuất !", 306)
            cboObject.Focus()
            Return False
        End If

        ' In this mode a customer is required even when cboObject is disabled; the block below
        ' checks only when the combo is enabled.
        If cboModeOrder.Value = mbc.XuatKyGui Then

            If cboObject.Value Is Nothing Then
                ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
                cboObject.Focus()
                Return False
            End If
        End If

        If cboObject.Enabled Then
            If cboObject.Value Is Nothing Then
                ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
                cboObject.Focus()
                Return False
            End If

            If cboObject.Value = "" Or cboObject.Value = "-1" Then
                ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
                cboObject.Focus()
                Return False
            End If
        End If

        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        ' The employee check also rejects "0", unlike the other combos.
        If cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        ' Commits any cell still being edited, so the row count and values read below include it.
        grid.UpdateData()
        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            txtBarcode.Focus()
            Return False
        End If

        'check bat buoc: quy cach
        Dim f2 As Boolean = ModMain.KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_Price", "", "", "")
        If Not f2 Then Return False
        'check mat hang ton tai
        Dim arr As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
        If Not checkProduct(arr) Then Return False

        ' The order number joins the two text parts with a hyphen, e.g. "0012" and "0325" give
        ' "0012-0325", the same format setInfo stores. If cls.CheckDulicate reports it,
        ' getNumberID regenerates the fields and validation still passes; setInfo then reads the
        ' new text.
        Dim strOrderID As String = txtNumID.Text & "-" & txtDateID.Text
        If cls.CheckDulicate(strOrderID, txtSID.Text) Then
            getNumberID()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Copies header fields into a new MLS_Order, then fixes up each detail row in place. The list
    ''' attached as arrDetail is the grid's own data source, so the grid rows themselves are
    ''' changed.
    ''' </summary>
    Private Function setInfo() As MLS_Order

        Dim objDetail As New MLS_Order

        objDetail.s_ID = txtSID.Text
        objDetail.s_Order_ID = txtNumID.Text & "-" & txtDateID.Text
        objDetail.s_Char = txtChar.Text
        objDetail.s_Invoice = txtInvoice.Text
        objDetail.dt_OrderDate = dtDate.Value

        objDetail.s_NumberDownload = s_NumberDownload


        ' A disabled customer combo always stores an empty object ID, whatever value it holds.
        If Not cboObject.Enabled Then
            objDetail.s_ObjectID = ""
        Else
            If Not cboObject.Value Is Nothing Then objDetail.s_ObjectID = cboObject.Value

        End If

        If Not cboEmployee.Value Is Nothing Then objDetail.s_EmployeeID = cboEmployee.Value
        ' Relies on SubTotal having filled txtEndTotal; CDbl throws if the text is not numeric.
        objDetail.m_Ordertotal = CDbl(txtEndTotal.Text)
        objDetail.s_Word = clsu.convertMoney(objDetail.m_Ordertotal, m_SysCurChar)
        objDetail.s_Note = txtNote.Text
        objDetail.i_ItemID = cboModeOrder.Value

        objDetail.s_Creator = m_UIDLogin
        objDetail.s_Editor = m_UIDLogin

        Dim arr As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
        Dim i As Integer = 0
        Dim store As String = CType(cboStore.Value, String)
        While (i < arr.Count)
            Dim pr As MPR_OrderDetail = arr(i)
            'tinh lai quy doi cho dung
            pr.QuidoiDVT = ModMain.QuidoiDVT(pr.s_Product_ID, pr.f_Quantity, pr.f_Convert, pr.s_Unit, Nothing)
            'set s_Unit_ID, f_convert
            Dim dt As DataTable = bPro.getListUnitSale("", "", pr.s_Product_ID)
            ' Finds the unit row by product and unit name, doubling single quotes so names with
            ' apostrophes keep the filter valid. With no match, the unit name becomes the unit ID
            ' and conversion is 1; a null conversion also becomes 1.
            Dim r As DataRow() = dt.Select("s_Product_ID='" & pr.s_Product_ID.ToString.Trim.Replace("'", "''") & "' and s_Unit='" & pr.s_Unit.Replace("'", "''") & "'")
            If r.Length > 0 Then
                pr.s_Unit_ID = CType(r(0)("s_ID"), String)
                pr.f_Convert = CDbl(IsNull(r(0)("f_ConvertedQuantity"), 1))
            Else
                pr.s_Unit_ID = pr.s_Unit
                pr.f_Convert = 1
            End If
            'set kho
            If Not mbc.b_isMultiStore Then
                pr.s_Store_ID = CType(cboStore.Value, String)
            Else
                If pr.s_Store_ID = "" Then pr.s_Store_ID = store
            End If

            i = i + 1
        End While

        objDetail.arrDetail = arr

        Return objDetail
    End Function
    ''' <summary>
    ''' Returns True and does nothing when m_isSendHQ is off. The uploader is created lazily and
    ''' shared with Save; insertTblDownload runs only after a successful upload.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        Dim rs As Boolean = True
        If Not m_isSendHQ Then Return True

        If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        rs = clsUploadHQ.UploadOrderOther(2, ID)
        If rs Then ModMain.insertTblDownload()
        Return rs
    End Function

    Private Function Save() As Boolean
        ' Grid edits are committed and totals recomputed before CheckOK, so validation and
        ' setInfo's total see the latest values.
        grid.UpdateData()
        SubTotal()
        If CheckOK() Then
            'in du lieu
            Dim objDetail As MLS_Order = setInfo()
            Dim strEvent As String = ""
            Dim r_event As Boolean
            ' An empty s_ID means a new order, whose event is logged straight away. An edit first
            ' asks for a reason through frmLydoHuy; an empty reason cancels the save before
            ' anything is written.
            If objDetail.s_ID = "" Then
                strEvent = "Thêm mới phiếu xuất khác số " & objDetail.s_Order_ID
                If m_Lang <> 1 Then strEvent = clsLang.getLangEvent(m_Lang, 111) & "(" & objDetail.s_Order_ID & ")"
                ModMain.UpdateEvent(m_UIDLogin, strEvent, ModMain.TypeEvents.Store, "", "")
            Else 'hien chinh
                strEvent = "Hiệu chỉnh phiếu xuất khác số " & objDetail.s_Order_ID
                If m_Lang <> 1 Then strEvent = clsLang.getLangEvent(m_Lang, 112) & "(" & objDetail.s_Order_ID & ")"
                Dim frm As New frmLydoHuy
                Dim strNote As String = frm.showform()
                If strNote = "" Then Return False
                Dim strEventAudit As String = ""
                ' The strEventAudit value passed here is written to the order's history only when
                ' UpdateEvent returns True.
                r_event = ModMain.UpdateEvent(m_UIDLogin, strEvent & "(" & strNote & ")", ModMain.TypeEvents.Store, strEventAudit, "XK")
                If r_event Then
                    ModMain.bEvent.WriteHisOtherOrder(objDetail.s_ID, strEventAudit)
                End If
            End If

            If cls.UPDATEDB(objDetail) Then

                ' Marks the downloaded transaction done and clears s_NumberDownload, so a later
                ' save neither repeats this nor stamps the number again.
                If m_isSendHQ And s_NumberDownload <> "" Then
                    If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                    clsUploadHQ.UpdateDownloadOrderTrans(s_NumberDownload, True)
                    s_NumberDownload = ""
                End If


                sNumberIDOld = objDetail.s_Order_ID
                sIDOld = objDetail.s_ID
                sSelect = objDetail.s_ID

                ' When sCheckID is set, the saved order is linked back to that stock-check record.
                If sCheckID <> "" Then
                    Dim clsB As New BCheckStore
                    clsB.UpdateFromOtherOrder(sCheckID, -1, 1, objDetail.s_ID)
                End If

                ' An upload failure only shows m_SendHQFail; the local save stands and True is
                ' still returned.
                If Not SendHQ(objDetail.s_ID) Then ShowMsg(m_SendHQFail, m_MsgCaption)
                ' Stock in GridProduct is refreshed per product and store only when txtSID is
                ' empty, i.e. for a new order.
                If txtSID.Text = "" Then
                    For Each ObjPr As MPR_OrderDetail In objDetail.arrDetail
                        ModMain.CapNhatHangTon(GridProduct, ObjPr.s_Product_ID, ObjPr.s_Store_ID)
                    Next

                End If


                ' When CheckOK fails, control falls past this block and the function returns its
                ' default False.
                Return True
            Else
                ShowMsgMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", 310)
                Return False
            End If

        End If
    End Function

    ''' <summary>
    ''' Sets the tooltip and bottom label according to whether GridProduct has rows; language 1
    ''' keeps the Vietnamese texts.
    ''' </summary>
    Private Sub SetLabelStatus()
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(Me.GridProduct, "Double click để chọn hàng")
            If m_Lang <> 1 Then ToolTip1.SetToolTip(Me.GridProduct, clsLang.getLang(m_Lang, 312))
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(Me.GridProduct, "")
            LabelBottom.Visible = False
        End If
        ToolTip1.SetToolTip(Me.grid, "Chi tiết danh sách hàng trong Phiếu xuất khác")
        If m_Lang <> 1 Then ToolTip1.SetToolTip(Me.grid, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 713))
    End Sub
    ''' <summary>
    ''' Unlocks editing only if the book is not closed, the grid has rows and checkProduct accepts
    ''' them. Otherwise the Save and Edit buttons stay as they are.
    ''' </summary>
    Private Sub Edit()
        If CheckCloseBook() Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 303)
            Return   'neu ngay lap phieu nho hon ngay da khoa so thi ko cho sua doi
        End If

        If grid.Rows.Count > 0 Then

            Dim arr As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
            If checkProduct(arr) Then
                Me.tbmanager.Tools("btnSave").SharedProps.Enabled = True
                Me.tbmanager.Tools("btnEdit").SharedProps.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the unit list only when a group or product is given; otherwise the old data source
    ''' is left in place.
    ''' </summary>
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        Dim GroupID As String = ""
        If Not cboGroup.Value Is Nothing Then GroupID = cboGroup.Value
        If GroupID <> "" Or ProID <> "" Then
            GridUnit.ValueMember = "s_Unit"
            GridUnit.DisplayMember = "s_Unit"
            GridUnit.DataSource = bPro.getListUnitSale("", GroupID, ProID)
        End If
    End Sub
    ''' <summary>
    ''' Does nothing until both store and group are chosen. The price combo is disabled when a
    ''' product list is bound but empty.
    ''' </summary>
    Private Sub LoadProduct()
        If cboStore.Value Is Nothing Then Return
        If cboGroup.Value Is Nothing Then Return

        Dim gr As String = "-2"
        If Not cboGroup.Value Is Nothing Then gr = cboGroup.Value

        GridProduct.DataSource = DanhSachHangHoa(gr, ModMain.OptionAddOrNew.None, cboStore.Value, m_CheckInstock, False, "", False, False, False)
        ShowColumnChoose()
        SetLabelStatus()

        If (GridProduct.DataSource IsNot Nothing) And GridProduct.Rows.Count = 0 Then
            cboPrice.Enabled = False
        Else
            cboPrice.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Only stores the dataset; AddInfoHQ reads it later.
    ''' </summary>
    Public Sub SetInfoFromHQ(ByVal ds As DataSet)
        dsHQ = ds
    End Sub
    ''' <summary>
    ''' Needs at least two tables. Row 0 of table 0 gives the download ID. Each row of table 1 gives
    ''' Product_ID, Qty, Price and Unit, and the grid is replaced by a new list, so rows already in
    ''' it are dropped.
    ''' </summary>
    Private Sub AddInfoHQ(ByVal ds As DataSet)
        If Not IsNothing(ds) AndAlso ds.Tables.Count > 1 Then

            If Not IsNothing(ds.Tables(0)) AndAlso ds.Tables(0).Rows.Count > 0 Then
                s_NumberDownload = ds.Tables(0).Rows(0).Item("ID")
            End If
            If Not IsNothing(ds.Tables(1)) AndAlso ds.Tables(1).Rows.Count > 0 Then
                grid.DataSource = New List(Of MPR_OrderDetail)
                f_CellUpdate = False

                For Each ro As DataRow In ds.Tables(1).Rows
                    ' Totals are skipped per row and computed once by SubTotal after the loop.
                    AddProduct(ro.Item("Product_ID"), CDbl(ro.Item("Qty")), CDbl(ro.Item("Price")), False, False, ro.Item("Unit"), "")
                Next

                SubTotal()
                grid.DisplayLayout.Bands(0).Columns("f_Quantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            End If

        End If
    End Sub
    ''' <summary>
    ''' Creates a detail row for ProID and appends it, or merges it into a matching row when merging
    ''' is on. Price -1 means use the product's own unit price.
    ''' </summary>
    Sub AddProduct(ByVal ProID As String, ByVal Qty As Double, ByVal Price As Double, ByVal isSubTotal As Boolean, ByVal IsFocusQty As Boolean, Optional ByVal Unit As String = "", Optional ByVal Note As String = "")
        Dim objPr As MProduct = bPro.getInfo(ProID, False)
        ' An unknown product or an empty ID is ignored without a message; an inactive product
        ' shows a message and adds nothing.
        If objPr Is Nothing OrElse objPr.s_ID = "" Then Exit Sub
        If Not objPr.b_Visible Then
            ShowMsg("Mặt hàng [" & objPr.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
            Exit Sub
        End If
        If grid.DataSource Is Nothing Then grid.DataSource = New List(Of MPR_OrderDetail)

        Dim arr As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
        Dim newPr As New TorbeVia.Model.MPR_OrderDetail
        newPr.s_Note = Note
        ' The ordinal is set from the count before the add, so rows number from 1.
        newPr.i_Ordinal = arr.Count + 1
        newPr.s_Product_ID = objPr.s_ID
        newPr.Product_IDchar = objPr.s_Product_ID
        newPr.Product_Name = objPr.s_Name
        newPr.s_Specification = objPr.s_Specification
        newPr.s_Quantification = objPr.s_Quantification
        newPr.s_Color = objPr.s_Color
        newPr.i_Grossweight = objPr.i_Grossweight
        newPr.i_Netweight = objPr.i_Netweight
        newPr.f_Quantity = Qty

        ' In barcode mode, the product's unit price always replaces the passed price.
        If m_bIsBarcode Then
            Price = CDbl(objPr.m_UnitPrice)
        ElseIf Price = -1 Then  'khong truyen gia
            Price = CDbl(objPr.m_UnitPrice)
        End If

        Dim dtUnit As DataTable = bPro.getListUnitSale("", "", objPr.s_ID)
        ' For a named unit, matched by ID or name with the default-order unit first, the price is
        ' used as given. Without a unit, the default unit is chosen and the price is taken per
        ' base unit, e.g. 10,000 with conversion 12 gives m_Price 120,000 and m_OriPrice 10,000.
        If Unit <> "" Then
            Dim rs() As DataRow = dtUnit.Select("(s_ID='" & Unit.Replace("'", "''") & "' OR s_Unit='" & Unit.Replace("'", "''") & "')", "b_DefaultOrders desc")
            If rs.Length > 0 Then
                newPr.s_Unit = CType(rs(0)("s_Unit"), String)
                newPr.f_Convert = CDbl(rs(0)("f_ConvertedQuantity"))
            Else
                newPr.s_Unit = objPr.s_Unit
                newPr.f_Convert = 1
            End If
            newPr.m_Price = CType(Price, Decimal)
            newPr.m_OriPrice = newPr.m_Price
        Else
            Dim rs() As DataRow = dtUnit.Select("s_Product_ID='" & objPr.s_ID.Replace("'", "''") & "'", "b_DefaultOrders desc")
            If rs.Length > 0 Then
                newPr.s_Unit = CType(rs(0)("s_Unit"), String)
                newPr.f_Convert = CDbl(rs(0)("f_ConvertedQuantity"))
            Else
                newPr.s_Unit = objPr.s_Unit
                newPr.f_Convert = 1
            End If
            newPr.m_Price = Price * newPr.f_Convert
            newPr.m_OriPrice = CType(CDbl(newPr.m_Price) / newPr.f_Convert, Decimal)
        End If

        'ktra xem co trung ID+Don gia+%CK trong luoi hay ko thi gop so luong lai 
        If mbc.isSumQty Then
            Dim chk As Boolean = False
            For Each ro As MPR_OrderDetail In arr
                If ro.s_Product_ID = objPr.s_ID AndAlso ro.s_Unit = newPr.s_Unit AndAlso ro.m_Price = newPr.m_Price AndAlso ro.f_Discount = newPr.f_Discount AndAlso ro.m_Discount = newPr.m_Discount Then
                    Dim d As MPR_OrderDetail = ro
                    d.f_Quantity += Qty
                    chk = True
                    Exit For
                End If
            Next
            If chk Then
                grid.Rows.Refresh(0)
                If isSubTotal Then SubTotal()
                Exit Sub
            End If
        End If

        ' Line total is quantity times unit price, e.g. 3 × 120,000 = 360,000.
        newPr.m_Total = CDec(newPr.f_Quantity * newPr.m_Price)

        If Not cboStore.Value Is Nothing Then
            newPr.s_Store_ID = cboStore.Value
        End If

        arr.Add(newPr)

        ' Refreshes the grid so the changed list shows.
        grid.Rows.Refresh(0)
        If isSubTotal Then SubTotal()
        If IsFocusQty Then FocusQuantityGrid()


    End Sub
End Class
