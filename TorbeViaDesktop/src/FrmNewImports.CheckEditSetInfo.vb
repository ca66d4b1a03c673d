' Checks whether edits to an import voucher would push stock negative, detects duplicate serial
' numbers, builds the Model.MLs_Imports record from the form's controls and grids, and uploads a
' saved voucher when m_isSendHQ is set. CheckEdit nets the grid's quantities per product and
' store, adds saved lines that have left the grid, and compares each total with
' ModMain.SlgHangTonKho. SetInfo writes some defaults back into text boxes and radio buttons
' before reading them. SendHQ and SendHQ_Outcome share one lazily created clsUploadHQ.
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

    Private Function CheckEdit(ByVal s_ID As String) As Boolean
        With Me
            'phiếu nhập chưa có mặt hàng nào
            Dim dto = b.getListImportDetail2(s_ID)
            ' With no saved detail lines from b.getListImportDetail2 there is nothing to compare,
            ' so the edit check fails at once.
            If dto Is Nothing OrElse dto.Rows.Count = 0 Then Return False
            Dim dt = CType(.grid.DataSource, DataTable)
            'Phiếu bán hàng mới chưa chọn mặt hàng nào
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                Return False
            End If
            ' Temporary table holding one row per product and store pair, with quantities in
            ' converted units.
            Dim dtValue As New DataTable
            dtValue.Columns.Add("s_Product_ID", GetType(System.String))
            dtValue.Columns.Add("Product_Name", GetType(System.String))
            dtValue.Columns.Add("f_Quantity", GetType(System.Double))
            dtValue.Columns.Add("s_Store_ID", GetType(System.String))
            dtValue.Columns.Add("IsDel", GetType(System.Boolean))
            Dim rowDelete As DataRow, rowValue As DataRow
            Dim da() As DataRow, strNotDel As String = ""
            For Each rowDelete In dt.Rows
                If Not rowDelete.RowState = DataRowState.Deleted Then
                    ' Single quotes are doubled so an ID containing an apostrophe still forms a
                    ' valid Select filter.
                    da = dtValue.Select("s_Product_ID='" & rowDelete("s_Product_ID").ToString().Replace("'", "''") & "' and s_Store_ID='" & rowDelete("s_Store_ID").ToString().Replace("'", "''") & "'")
                    If da.Length = 0 Then
                        rowValue = dtValue.NewRow()
                        ' Only the first grid row of each product and store pair adds its i_IDSort
                        ' to this exclusion list.
                        strNotDel += "'" & rowDelete("i_IDSort").ToString().Replace("'", "''") & "',"
                        rowValue("s_Product_ID") = rowDelete("s_Product_ID")
                        rowValue("Product_Name") = rowDelete("Product_Name")
                        rowValue("s_Store_ID") = rowDelete("s_Store_ID")
                        ' Quantity is multiplied by f_Convert, so 2 units with f_Convert 12 count
                        ' as 24.
                        rowValue("f_Quantity") = rowDelete("f_Quantity") * rowDelete("f_Convert")
                        rowValue("IsDel") = False
                        dtValue.Rows.Add(rowValue)
                    Else
                        ' Later rows of the same pair add to the first row's total, so two rows of
                        ' 2×12 and 1×1 give 25.
                        da(0)("f_Quantity") += rowDelete("f_Quantity") * rowDelete("f_Convert")
                        da(0)("IsDel") = False
                    End If
                End If
            Next
            ' Drops the trailing comma, turning "'5','7'," into "'5','7'" for the NOT IN list.
            If strNotDel <> "" Then strNotDel = strNotDel.Substring(0, Len(strNotDel) - 1)
            ' An empty list means no undeleted grid rows were found, and then every saved detail
            ' row is selected.
            da = If(strNotDel = "", dto.Select(), dto.Select("i_IDSort not in (" & strNotDel & ")"))
            Dim i As Integer
            Dim dr As DataRow
            Dim udr() As DataRow
            If da.Length > 0 Then
                For i = 0 To da.Length - 1
                    ' Saved rows whose pair is already in dtValue are skipped, so each pair
                    ' appears once.
                    udr = dtValue.Select("s_Product_ID='" & da(i)("s_Product_ID").ToString().Replace("'", "''") & "' and s_Store_ID='" & da(i)("s_Store_ID").ToString().Replace("'", "''") & "'")
                    If udr.Length = 0 Then
                        dr = dtValue.NewRow()
                        dr("s_Product_ID") = da(i)("s_Product_ID")
                        dr("Product_Name") = da(i)("Product_Name")
                        dr("s_Store_ID") = da(i)("s_Store_ID")
                        dr("f_Quantity") = 0
                        ' A pair that is saved but absent from the grid gets quantity 0 and IsDel
                        ' True, so it still goes through the stock check below.
                        dr("IsDel") = True
                        dtValue.Rows.Add(dr)
                    End If
                Next
            End If
            If dtValue.Rows.Count = 0 Then Return False
            Dim ss
            For Each rowValue In dtValue.Rows
                ' The value from ModMain.SlgHangTonKho depends on the store, the product, the
                ' voucher's txtSID and the import date.
                ss = ModMain.SlgHangTonKho(rowValue("s_Store_ID"), rowValue("s_Product_ID"), Me.txtSID.Text, dtImportDate.Value)
                ' The first pair whose sum is below zero rejects the edit; a value of -5 plus a
                ' quantity of 3 gives -2, which fails.
                If ss + rowValue("f_Quantity") < 0 Then
                    ' m_Lang 1 shows the inline Vietnamese warning; any other language uses text
                    ' 1072 from clsLang with the product name in parentheses.
                    If m_Lang = 1 Then
                        ShowMsg("Việc hiệu chỉnh số lượng hoặc xóa mặt hàng '" & rowValue("Product_Name") & "' sẽ làm kho hàng bị âm !", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1072) & "(" & rowValue("Product_Name") & ")", m_MsgCaption)
                    End If
                    Return False
                End If
            Next
            Return True
        End With
    End Function

    'check dub serial
    Private Function CheckDulSerial(ByVal s_ID As String, ByVal Serial As String) As Boolean
        With Me
            Dim dt As DataTable = CType(.grid.DataSource, DataTable)
            Dim da() As DataRow
            ' A grid row with the same serial but a different s_ID counts as a duplicate, and the
            ' database check is skipped.
            da = dt.Select("SerialNO='" & ReplaceSpecialCharacter(Serial) & "' and s_ID<>'" & s_ID.Replace("'", "''") & "'")
            If da.Length > 0 Then
                Return True
            Else
                ' The database check is given the form's txtSID, not the s_ID argument.
                Return b.CheckDulSerial(txtSID.Text, Serial)
            End If
        End With
    End Function

    Private Function SetInfo() As Model.MLs_Imports
        With Me
            Dim info As New Model.MLs_Imports
            'thuế
            If IsNumeric(cboTax.Text) Then
                info.f_VAT = cboTax.Text
            Else
                ' When the tax combo text is not numeric, -1 is stored in f_VAT.
                info.f_VAT = -1
            End If
            If txtTotalTax.Text.Trim = "" Then
                ' A blank tax total is written back into the box as 0 before it is read, so the
                ' form itself changes.
                txtTotalTax.Text = 0
            End If
            info.m_VAT = txtTotalTax.Text
            info.s_IDFromHQ = txtS_IDFromHQ.Text
            If txtPercent.Text = "" Then txtPercent.Text = 0
            info.f_Discount = txtPercent.Text
            info.m_Discount = txtMPercent.Text
            info.b_is_Cash = RCash.Checked
            info.s_ID = Me.txtSID.Text
            ' Joins the number and the second part with a hyphen, so "15" and "AB" give "15-AB".
            info.s_Import_ID = Me.txtNumID.Text.Trim + "-" + Me.txtDateID.Text
            ' CDbl throws when the text box does not hold a number.
            info.m_TotalDiscount = CDbl(txtTotalDiscount.Text)
            info.m_ImportTotal = CDbl(txtEndTotal.Text)
            If Not cboEmployee.Value Is Nothing Then
                info.s_EmployeeID = cboEmployee.Value
            End If
            If Not cboPaymentTerm.Value Is Nothing Then info.PaymentTermID_s = cboPaymentTerm.Value
            info.dt_ImportDate = Me.dtImportDate.Value
            info.s_Object_ID = cboObject.Value
            info.s_Note = txtNote.Text
            info.s_Invoice = txtInvoice.Text
            info.s_SymbolInvoice = txtSymbolInvoice.Text
            info.s_Purchase_ID = txtPurchaseIDchar.Text
            info.s_Char = txtChar.Text
            info.s_Store_ID = cboStore.Value
            info.s_UserCreate = m_UIDLogin
            info.s_UserEdit = m_UIDLogin
            info.s_Word = clsu.convertMoney(info.m_ImportTotal, m_SysCurChar)
            If txtMoney.Text = "" Then txtMoney.Text = "0"
            'reset lai cac tham so khi thay doi tham so
            If RCash.Checked Then
                ' Cash payment sets the paid amount to the end total; debt sets it to zero.
                txtMoney.Text = txtEndTotal.Text
                RPayCash.Checked = False
                RToDeposit.Checked = False
            ElseIf RDept.Checked Then
                txtMoney.Text = "0"
                RPayCash.Checked = False
                RToDeposit.Checked = False
            End If
            info.b_isDept = RDept.Checked
            info.b_isCash = RCash.Checked
            info.b_isCashAll = RPreCash.Checked
            info.b_isCashPart = RPayCash.Checked
            info.b_isCashPrepay = RToDeposit.Checked
            info.IsFromDeposit = RFromDeposit.Checked
            info.m_Cash = CDbl(txtMoney.Text)
            'Lấy chi tiết
            Dim InfoProduct As String = ""
            Dim arr As New List(Of Model.MPR_ImportDetail)
            Dim dt As DataTable = CType(.grid.DataSource, DataTable)
            Dim bcheckstore As Boolean = False
            Dim bran As String = ""
            Dim dr As DataRow
            For Each dr In dt.Rows
                ' Deleted rows are skipped, so only the grid's live rows become detail lines.
                If Not dr.RowState = DataRowState.Deleted Then
                    InfoProduct += dr("Product_name") & "; "
                    Dim qte As New Model.MPR_ImportDetail
                    qte.dt_OverDate = ModMain.IsNull(dr("dt_OverDate"), CDate("1900-1-1"))
                    qte.f_Discount = ModMain.IsNull(dr("f_Discount"), 0)
                    qte.f_Discount2 = ModMain.IsNull(dr("f_Discount2"), 0)
                    qte.f_Quantity = IsNull(dr("f_Quantity"), 0)
                    qte.f_QuantityOrder = 0
                    qte.m_Discount = IsNull(dr("m_Discount"), 0)
                    qte.m_Price = IsNull(dr("m_Price"), 0)
                    qte.s_Product_ID = ModMain.IsNull(dr("s_Product_ID"), "")
                    qte.s_Store_ID = ModMain.IsNull(dr("s_Store_ID"), "")
                    qte.StoreName = ModMain.IsNull(dr("Store_Name"), "")
                    qte.s_Note = ModMain.IsNull(dr("s_Note"), "")
                    ' The row's own store is kept only in multi-store mode and when it is not
                    ' blank; otherwise the header store is used.
                    If qte.s_Store_ID = "" Then
                        qte.s_Store_ID = info.s_Store_ID
                    ElseIf Not m_isMultiStore Then
                        qte.s_Store_ID = info.s_Store_ID
                    End If
                    qte.s_Purchase_ID = ModMain.IsNull(dr("s_Purchase_ID"), "")
                    qte.f_QD1 = ModMain.IsNull(dr("f_QD1"), 0)
                    qte.f_QD2 = ModMain.IsNull(dr("f_QD2"), 0)
                    qte.f_QD3 = ModMain.IsNull(dr("f_QD3"), 0)
                    qte.f_QD4 = ModMain.IsNull(dr("f_QD4"), 0)
                    qte.f_QD5 = ModMain.IsNull(dr("f_QD5"), 0)

                    Dim dtU As DataTable = clsPro.getListUnitImport("", "", dr("s_Product_ID"))
                    ' Matches the grid's unit text against the product's unit list to find its
                    ' s_ID and conversion factor.
                    Dim dat() As DataRow = dtU.Select("s_Product_ID='" & dr("s_Product_ID").ToString().Replace("'", "''") & "' and s_Unit='" & dr("s_Unit").ToString().Replace("'", "''") & "'")
                    If dat.Length > 0 Then
                        qte.s_Unit = dat(0)("s_ID")
                        ' A missing f_ConvertedQuantity falls back to 1.
                        qte.f_Convert = ModMain.IsNull(dat(0)("f_ConvertedQuantity"), 1)
                    Else
                        qte.s_Unit = ModMain.IsNull(dr("s_Unit"), "")
                        ' With no matching unit the raw unit text is kept and the factor is 1.
                        qte.f_Convert = 1
                    End If

                    ' ModMain.QuidoiDVT receives the grid's unit text, not the unit ID resolved
                    ' above.
                    qte.QuidoiDVT = ModMain.QuidoiDVT(qte.s_Product_ID, qte.f_Quantity, qte.f_Convert, dr("s_Unit").ToString, Nothing)

                    If dt.Columns.Contains("SerialNO") Then
                        qte.SerialNO = ModMain.IsNull(dr("SerialNO"), "")
                    End If
                    ' bran keeps the store of the first detail line.
                    If bran = "" Then bran = qte.s_Store_ID
                    If qte.s_Store_ID = info.s_Store_ID Then bcheckstore = True
                    arr.Add(qte)
                End If
            Next
            ' When no line uses the header store, the first line's store replaces it, so header S1
            ' with lines S2 and S3 becomes S2; with no lines it becomes "".
            If Not bcheckstore Then info.s_Store_ID = bran
            ' The semicolon-joined product names are cut to 3500 characters.
            If InfoProduct.Length > 3500 Then InfoProduct = InfoProduct.Substring(0, 3500)
            info.ArrProduct = arr
            info.s_InfoProduct = InfoProduct
            Dim arrService As IList(Of Model.MPR_ImportDetail)
            ' The service objects bound to GridService are changed in place, not copied, and they
            ' inherit the header store as it stands after the step above.
            arrService = CType(Me.GridService.DataSource, IList(Of Model.MPR_ImportDetail))
            If Not arrService Is Nothing Then
                For i As Integer = 0 To arrService.Count - 1
                    If arrService(i).s_Store_ID = "" Then
                        arrService(i).s_Store_ID = info.s_Store_ID
                    End If
                    arrService(i).QuidoiDVT = ModMain.QuidoiDVT(arrService(i).s_Product_ID, arrService(i).f_Quantity, arrService(i).f_Convert, arrService(i).s_Unit, Nothing)
                Next
                info.arrService = arrService
            End If
            info.m_IncDebt = Convert.ToDouble(Me.phaithu)
            info.m_OutDebt = Convert.ToDouble(Me.phaitra)
            Return info
        End With
    End Function

    Private Function SendHQ(ByVal ID As String) As Boolean
        ' Defaults to True, so the method reports success without uploading when m_isSendHQ is
        ' off.
        SendHQ = True
        If m_isSendHQ Then
            ' Created on first use and then reused by both upload methods.
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)

            SendHQ = clsUploadHQ.UploadImport(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
            ' insertTblDownload runs only after a successful upload.
            If SendHQ Then insertTblDownload()
        End If
    End Function

    Private Function SendHQ_Outcome(ByVal ID As String) As Boolean
        SendHQ_Outcome = True
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)

            ' The outcome upload passes True along with the ID and, like SendHQ, records the
            ' download only on success.
            SendHQ_Outcome = clsUploadHQ.UploadOutcome(ID, True)
            If SendHQ_Outcome Then insertTblDownload()
        End If
    End Function

End Class
