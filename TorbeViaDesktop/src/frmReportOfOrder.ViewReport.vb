' Builds the sales, income, debt and order reports chosen in the lstFunc list, either as a data
' grid or as a Crystal Reports document. ViewReport first checks f_SecR, then reads the selected
' report's PathFile and collects the filter controls (customer, group, employee, branch, product,
' unit) into plain strings and numbers, using empty strings when a control has no value. A Select
' Case on the report ID calls the matching cls query with those filters. When isView is True the
' result goes to a frmDataView grid; otherwise the case loads a .rpt file into cryRpt, and the
' shared block after the Select shows it in FrmReport. Any exception inside the method is shown as
' a message instead of propagating.
Partial Public Class frmReportOfOrder
    Inherits System.Windows.Forms.Form

#Region "Private variable form"

    ''' <summary>
    ''' isView picks the output: True shows the query result in a grid form, False builds a Crystal
    ''' report from the file whose path comes from the selected list row.
    ''' </summary>
    Private Sub ViewReport(ByVal isView As Boolean)
#Region "Bao Cao Don Hang Ban"
        Dim sCondition As String
        Dim multiRows As DataRow()
        Dim sParentPath As String
        Dim fCurExchange As Double
        Dim strUnit As String
        Dim bIsHiden As Boolean
        Try
            ' The permission flag is checked before any control is read, so a user without rights
            ' sees only the message and no query runs.
            If Not (f_SecR) Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            Dim sID As String
            sID = ""
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            ' This starting ReportDocument is replaced in every print branch by the one InitReport
            ' returns, so it is only what FrmReport would receive if no branch assigned it.
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim rpt As New ClsReport
            sParentPath = ""
            Dim dt As DataTable
            ' The list's DataSource must be a DataTable; any other source makes CType throw, and
            ' the Catch below reports that as a message.
            dt = CType(lstFunc.DataSource, DataTable)
            ' The selected ID becomes a filter expression, e.g. ID 1024 gives "ID=1024", and only
            ' the first matching row's PathFile is used.
            multiRows = dt.Select("ID=" & lstFunc.SelectedValue)
            If multiRows.Length > 0 Then
                ' A null PathFile becomes an empty string, so sParentPath is always a string,
                ' possibly empty.
                sParentPath = IsNull(multiRows(0).Item("PathFile"), "")
            End If


            ' sID is the caption handed to the grid forms: the report name, a fixed phrase, and
            ' the customer text shown in CmbObject.
            sID = lstFunc.Text & " của khách hàng : " & CmbObject.Text
            Dim empID As String
            Dim strObject As String
            Dim objectGroup As String
            Dim branch As String
            Dim groupID As String
            Dim productID As String

            ' Each filter falls back to an empty string when its control has no value, so the
            ' queries always get strings, never Nothing.
            strObject = "" : If CmbObject.Value IsNot Nothing Then strObject = CmbObject.Value
            empID = "" : If cboEmp.Value IsNot Nothing Then empID = cboEmp.Value
            objectGroup = "" : If cboObjectGroup.Value IsNot Nothing Then objectGroup = cboObjectGroup.Value
            branch = "" : If cbobranch.Value IsNot Nothing Then branch = cbobranch.Value
            groupID = "" : If cmbGroup.Value IsNot Nothing Then groupID = cmbGroup.Value
            ' A product ID is sent only when the "all" box is unchecked; with it checked productID
            ' stays empty even if a product is picked.
            productID = "" : If chAll.Checked = False Then
                If Me.cmbProduct.Value IsNot Nothing Then
                    productID = cmbProduct.Value
                End If
            End If

            ' Without a unit row, quantities use an exchange factor of 1 and no unit name; with a
            ' row whose Exchange cell is 12, fCurExchange becomes 12 and s_Unit supplies strUnit.
            fCurExchange = 1
            strUnit = ""
            If Not Me.IsOptionPro AndAlso Me.cmbUnitExt.ActiveRow IsNot Nothing Then
                fCurExchange = Me.cmbUnitExt.ActiveRow.Cells("Exchange").Value
                strUnit = Me.cmbUnitExt.ActiveRow.Cells("s_Unit").Value
            End If
            ' bIsHiden follows whether cmbUnit is visible, then is forced to False in
            ' integrated-option mode.
            bIsHiden = Me.cmbUnit.Visible
            'khi dang la option tich hop thi bo qua listproduct
            If Me.IsOptionPro Then
                bIsHiden = False
            End If
            ' iBranch is 0 for single-branch setups; with multiple branches it is the chosen
            ' branch, or -1 when none is chosen in cboCN.
            Dim iBranch As Integer = 0
            If m_MultiBranch Then
                If cboCN.SelectedValue IsNot Nothing Then
                    iBranch = cboCN.SelectedValue
                Else
                    iBranch = -1
                End If
            End If
            ' SelectedValue is an Object, so each Case compares it against an integer ID; IDs with
            ' no Case fall to Case Else and leave without output.
            Select Case Me.lstFunc.SelectedValue

                Case 3016 'Tong hop doanh thu cua khach hang
                    Dim dtTotalRevenue As DataTable
                    ' Only this case's ID and date range reach the query; the customer and product
                    ' filters gathered above are not passed.
                    dtTotalRevenue = cls.rptTotalRevenue(m_CPUID, dtFrom.Value, dtTo.Value, iBranch)
                    ' A Nothing result stops the method before either the grid or the report is
                    ' built.
                    If dtTotalRevenue Is Nothing Then Exit Sub
                    If isView Then
                        Dim frm As New frmDataView(dtTotalRevenue, "rptTotalRevenue", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        ' The report path is plain concatenation, so PathFile must begin with a
                        ' path separator, e.g. StartupPath plus "\Reports\x.rpt".
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        If cryRpt Is Nothing Then Exit Sub
                        ' Dates are sent as year-month-day strings; SetParameter receives its
                        ' values in a different order per case, so each call's order goes with its
                        ' own report file.
                        rpt.SetParameter(cryRpt, m_CPUID, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatCur)

                    End If
                ' This case always opens frmDataview2 with the whole DataSet, whether isView is
                ' True or False, and then leaves before the shared report block.
                Case 3014 'Bao Cao Chi Tiet Ban Hang
                    Dim dslist As DataSet = cls.rptChitietbanhang_theoKH(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    ' The grid opens only when the DataSet exists and holds at least one table;
                    ' otherwise the method ends quietly.
                    If dslist Is Nothing = False AndAlso dslist.Tables.Count > 0 Then
                        Dim frm As New frmDataview2
                        frm.ShowForm(dslist, "rptChitietbanhang_theoKH")
                    End If

                    ' Exit Sub skips the FrmReport block at the end, which would otherwise show
                    ' the untouched cryRpt.
                    Exit Sub

                Case 3015 'Bao Cao Chi Tiet Ban Hang Theo sanpham va Khach hang

                    ' Same pattern as 3014, but this query also receives the product, unit,
                    ' exchange and branch filters.
                    Dim dslist As DataSet = cls.rptChitietbanhang_theothang(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, m_UIDLogin, iBranch, branch)
                    If dslist Is Nothing = False AndAlso dslist.Tables.Count > 0 Then
                        Dim frm As New frmDataview2
                        frm.ShowForm(dslist, "rptChitietbanhang_theothang")
                    End If
                    Exit Sub

                Case 1021 'Bao cao chi tiet thu tien
                    ' A failed date-range check ends the method; the check itself decides what the
                    ' user is told.
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' This report requires a customer; with none chosen the user is prompted and
                    ' focus moves to the customer box.
                    If strObject = "" Then
                        ShowMsgMultiLang("Chọn khách hàng", 460)
                        CmbObject.Focus()
                        Exit Sub
                    End If
                    Dim tiengoidau As Double = 0
                    Dim bDeposit As Integer = 0
                    ' With the deposit box checked the flag is 1 and the opening deposit amount
                    ' stays 0; unchecked, the amount is fetched for the chosen customer and
                    ' printed as a formatted parameter.
                    If chDeposit.Checked = True Then
                        bDeposit = 1
                    Else
                        tiengoidau = clsIncome.getTienGoiDau("", strObject)
                    End If
                    ' CmbObject.Value is passed directly here rather than strObject; both hold the
                    ' same value once the customer check above has passed.
                    dt = cls.rptDetailIncome(m_CPUID, CmbObject.Value, dtFrom.Value, dtTo.Value, bDeposit)
                    If isView Then
                        Dim frm As New frmDataView(dt, "DetailIncome", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, Format(tiengoidau, m_strFormatCur), m_CompanyAddress, Me.CmbObject.Text, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If

                Case 1022 'Bao cao tong hop thu tien
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' Only the deposit flag changes the query here; unlike 1021 no customer is
                    ' required.
                    Dim bDeposit1 As Integer = 0
                    If chDeposit.Checked = True Then
                        bDeposit1 = 1
                    End If
                    dt = cls.rptTotalIncome(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, bDeposit1)
                    If isView Then
                        Dim frm As New frmDataView(dt, "TotalIncome", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.s_SysCur)
                    End If
                Case 1023 'Bao cao thong ke no qua han
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' Only the end date is used for this report, although both dates were
                    ' validated above.
                    dt = cls.rptThongkeNoquaHan(m_CPUID, objectGroup, strObject, empID, dtTo.Value, m_UIDLogin)
                    If isView Then
                        ' The Nothing check runs only in grid mode; the print branch builds the
                        ' report regardless of dt.
                        If dt Is Nothing Then Exit Sub
                        Dim frm As New frmDataView(dt, "rptDebtIncomeOver", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, cboEmp.Text, m_CompanyAddress, _
                                      Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, _
                                      mbc.i_FormatCur)
                    End If

                Case 1024 'Chi tiet ban hang
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' File.Exists with a bare file name looks in the process's current directory,
                    ' not StartupPath, so the presence of cailu.txt there switches this case to
                    ' the per-customer branch further down.
                    If Not System.IO.File.Exists("cailu.txt") Then
                        ' cboType index 0 is the general detail; any other index is the
                        ' per-employee detail, which needs an employee.
                        If Me.cboType.SelectedIndex = 0 Then
                            ' The alternate query is used only when txt2031.txt is present and the
                            ' output is a grid; printing always uses rptDetailProductOrder.
                            If System.IO.File.Exists("txt2031.txt") AndAlso isView Then
                                dt = cls.rptDetailProductOrder22(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, m_UIDLogin, iBranch, Branch_ID:=branch)
                            Else
                                ' chDefault.Checked is passed as the last argument to the standard
                                ' query but not to the alternate one.
                                dt = cls.rptDetailProductOrder(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, m_UIDLogin, iBranch, branch, chDefault.Checked)

                            End If
                        Else
                            ' The employee check reads the control directly, so an empty empID
                            ' from above is never sent to rptDetailProductOrder2.
                            If cboEmp.Value Is Nothing Then
                                ShowMsgMultiLang("Chọn Nhân viên !", 877)
                                cboEmp.Focus()
                                Exit Sub
                            End If
                            dt = cls.rptDetailProductOrder2(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, cboEmp.Value, m_UIDLogin, iBranch, branch)
                        End If
                        If isView Then
                            Dim frm As New frmDataView(dt, "DetailProductOrder", sID)
                            frm.UltraLabel1.Text += " : " & lstFunc.Text
                            frm.Show()
                        Else
                            cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                            rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                        End If

                    Else 'Rptdetailproductorder_cailu
                        ' The customer is treated as missing when it is Nothing, "0", "-1" or an
                        ' empty string, e.g. a value of "-1" shows the prompt and stops.
                        If CmbObject.Value Is Nothing OrElse CmbObject.Value = "0" OrElse CmbObject.Value = "-1" OrElse CmbObject.Value = "" Then
                            ShowMsgMultiLang("Chưa chọn khách hàng", 877)
                            CmbObject.Focus()
                            Exit Sub
                        End If
                        Dim dsOrder As DataSet
                        Dim iTotalCaiLu As Double = 0
                        ' iTotalCaiLu starts at 0, goes into the query call, and the value it
                        ' holds afterwards is printed as the last report parameter.
                        dsOrder = cls.rptChitietbanhang_Cailu(m_CPUID, CmbObject.Value, dtFrom.Value, dtTo.Value, iTotalCaiLu)
                        If dsOrder Is Nothing Then Exit Sub
                        If isView Then
                            Dim frm As New frmDataView(dsOrder.Tables(0), "DetailProductOrder_CaiLu", sID)
                            frm.UltraLabel1.Text += " : " & lstFunc.Text
                            frm.Show()
                        Else
                            ' This branch ignores PathFile and always loads a fixed .rpt under
                            ' StartupPath, then binds the whole DataSet before setting parameters.
                            cryRpt = rpt.InitReport(Application.StartupPath & "\Reports\BaoCaoTongHop\BaoCaoBanHang\rptDetailProductOrder_Cailu.rpt", True)
                            cryRpt.SetDataSource(dsOrder)
                            rpt.SetParameter(cryRpt, Me.CmbObject.Text, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), iTotalCaiLu)
                        End If
                    End If
                Case 2031 'Bang kê hàng hóa bán ra
                    ' With txt2031.txt present the date check is skipped and the query gets isView
                    ' plus a shorter filter set; without it the dates are validated first and
                    ' every product and unit filter is used.
                    If System.IO.File.Exists("txt2031.txt") Then
                        dt = cls.rptTotalProductOrder2(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch, isView)
                    Else
                        If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                        dt = cls.rptTotalProductOrder(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, m_UIDLogin, iBranch, branch, chDefault.Checked)
                    End If
                    If isView Then
                        Dim frm As New frmDataView(dt, "TotalProductOrder", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 1025 'Chi tiet hang ban bi tra lai
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' Uses the same filter set as the standard 2031 query, including chDefault,
                    ' against the returned-goods data.
                    dt = cls.rptDetailProductImportReturn(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, m_UIDLogin, iBranch, branch, chDefault.Checked)

                    If isView Then
                        Dim frm As New frmDataView(dt, "DetailProductImportReturn", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If
                Case 1026 'Chi tiet thu tien
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' Only group, customer, dates, login and branch reach this query; employee and
                    ' product filters are not used.
                    dt = cls.rptChitietThutien(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "ChitietThutien", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If

                Case 1027 'Bao cao thong ke no den ngay
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' CInt on the day-count box throws for non-numeric text, which the Catch turns
                    ' into a message; "30" gives 30. cmbComp's index is passed as a number.
                    dt = cls.rptDebtIncomeOver(m_CPUID, objectGroup, strObject, dtTo.Value, CInt(txtnDay.Text), cmbComp.SelectedIndex, m_UIDLogin)
                    If isView Then
                        Dim frm As New frmDataView(dt, "DebtIncomeOver", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, _
                                      Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur)

                    End If

                Case 1028 'Bao cao chi tiet cong no
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    Dim dsDebDetail As DataSet
                    dsDebDetail = cls.rptDetailDebt_Order(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)

                    ' A Nothing DataSet stops here; otherwise only its first table is shown in
                    ' grid mode.
                    If dsDebDetail Is Nothing Then Exit Sub
                    If isView Then
                        Dim frm As New frmDataView(dsDebDetail.Tables(0), "rptDetailDebt_Order", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        ' When InitReport returns Nothing the method stops before setting
                        ' parameters or opening the viewer.
                        If cryRpt Is Nothing Then Exit Sub
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, _
                                      Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, _
                                      Format(dtFrom.Value, "yyyy-MM-dd"), mbc.i_FormatNum)


                    End If

                Case 1029 'rptPhieuXuatHoaHong
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' empID is passed ahead of the group and customer filters in this query's
                    ' argument order, as in 1030.
                    dt = cls.rptPhieuXuatHoaHong(m_CPUID, empID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "rptPhieuXuatHoaHong", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If

                Case 1030
                    'rptTonghopHoaHong
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    dt = cls.rptTonghopHoaHong(m_CPUID, empID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "rptTonghopHoaHong", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 1031 'rptChitietChiHoaHong

                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' From here through 1038, each case follows the same validate, query, then
                    ' grid-or-report pattern with the same filters.
                    dt = cls.rptChitietChiHoaHong(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "rptChitietChiHoaHong", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If


                Case 1032 'rptPhieuXuatPhaitraHoaHong
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    dt = cls.rptPhieuXuatPhaitraHoaHong(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)

                    If isView Then
                        Dim frm As New frmDataView(dt, "rptPhieuXuatPhaitraHoaHong", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If

                Case 1033 'rptPhieuxuatGiamgia
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    dt = cls.rptPhieuxuatGiamgia(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "rptPhieuxuatGiamgia", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If


                Case 1034
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    dt = cls.rptThongkeTienCK(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        ' The grid key here differs from the query name, so grid settings tied to
                        ' that key apply to this report.
                        Dim frm As New frmDataView(dt, "rptTonghopGiamgia", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If
                Case 1035 'rptThongkeHangKM
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    dt = cls.rptThongkeHangKM(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, m_UIDLogin, iBranch, branch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "rptThongkeHangKM", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        ' This report receives the number format but not the currency format.
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If


                Case 1036 'rptChenhLechHangtra
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    dt = cls.rptChenhLechHangtra(m_CPUID, objectGroup, strObject, Me.dtFrom.Value, dtTo.Value, groupID, productID, bIsHiden, cmbUnit.SelectedIndex, strUnit, fCurExchange, m_UIDLogin, iBranch, branch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "rptChenhLechHangtra", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If

                Case 1037 'rptThongkethugoidau
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    dt = cls.rptThongkethugoidau(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        Dim frm As New frmDataView(dt, "rptThongkethugoidau", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If


                Case 1038 'rptChitietHoachToanTienGoidau
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' Only the first table of the returned DataSet is shown in grid mode.
                    Dim dssd As DataSet
                    dssd = cls.rptChitietHoachToanTienGoidau(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, iBranch)
                    If isView Then
                        Dim frm As New frmDataView(dssd.Tables(0), "rptChitietHoachToanTienGoidau", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))

                    End If

                Case 1040 '& "But toan/ Danh muc/ Danh muc don dat hang/"De nghi thanh toan" (rptPurchaseOrder_isFinis)
                    ' Cases 1040 to 1042 require a selected object and stop with a prompt when
                    ' CmbObject has no value.
                    If Me.CmbObject.Value Is Nothing Then
                        ShowMsg("Chưa chọn đối tượng!", "")
                        CmbObject.Focus()

                        Exit Sub
                    End If
                    Dim dtRoot As DataSet
                    ' The finished and lacking checkboxes go both to the query and, in print mode,
                    ' to the report parameters.
                    dtRoot = cls.rptPurchaseOrder_isFinish(Me.CmbObject.Value, dtFrom.Value, dtTo.Value, chFinish.Checked, chLack.Checked)
                    If isView Then
                        Dim frm As New frmDataView(dtRoot.Tables(0), "rptPurchaseOrder_isFinish", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Me.CmbObject.Value, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, chFinish.Checked, chLack.Checked)

                    End If

                Case 1041
                    If Me.CmbObject.Value Is Nothing Then
                        ShowMsg("Chưa chọn đối tượng!", "")
                        CmbObject.Focus()
                        Exit Sub
                    End If
                    ' Assigning the integer 1 to a Boolean yields True, so the cancel query always
                    ' receives True.
                    Dim bTypeChk As Boolean = 1
                    Dim dtCanel As DataSet = cls.rptPurchaseOrder_Cancel(m_CPUID, bTypeChk, CmbObject.Value, dtFrom.Value, dtTo.Value)
                    If isView Then
                        Dim frm As New frmDataView(dtCanel.Tables(0), "rptPurchaseOrder_Cancel", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CompanyName.ToUpper(), m_CompanyAddress, Me.CmbObject.Value, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur)

                    End If
                Case 1042
                    If Me.CmbObject.Value Is Nothing Then
                        ShowMsg("Chưa chọn đối tượng!", "")
                        CmbObject.Focus()
                        Exit Sub
                    End If

                    ' The status combo's index is passed as the status filter.
                    Dim dtDH As DataSet = cls.rptThongkeDathang(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, cboStat.SelectedIndex)
                    If isView Then
                        Dim frm As New frmDataView(dtDH.Tables(0), "rptPurchaseOrder", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CPUID, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur)

                    End If
                Case 1043 ' bao cao doi chieu cong no 
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' In object-option mode the customer requirement is skipped, so the query may
                    ' run with an empty strObject.
                    If Not IsOptionObj Then
                        If Me.CmbObject.Value Is Nothing Then
                            ShowMsgMultiLang("Chọn khách hàng", 460)
                            CmbObject.Focus()
                            Exit Sub
                        End If
                    End If

                    Dim dpsl As Decimal
                    ' The system currency character, a fixed 0 and cboType's index are passed to
                    ' the query; the index also picks the layout below.
                    dt = cls.rptDoiChieuCongNo_Multi(m_CPUID, objectGroup, strObject, dtFrom.Value, dtTo.Value, m_UIDLogin, m_SysCurChar, 0, cboType.SelectedIndex)

                    If isView Then
                        Dim frm As New frmDataView(dt, "DoiChieuCongNo", sID)
                        frm.UltraLabel1.Text += " : " & lstFunc.Text
                        frm.Show()
                    Else


                        Dim filereport As String
                        filereport = Application.StartupPath & sParentPath
                        ' Index 1 and 2 each load a fixed .rpt under StartupPath; any other index
                        ' keeps the PathFile report.
                        Select Case Me.cboType.SelectedIndex
                            Case 1
                                filereport = Application.StartupPath & "\Reports\BaoCaoTongHop\BaoCaoBanHang\rptDoiChieuCongNo2.rpt"
                            Case 2
                                filereport = Application.StartupPath & "\Reports\BaoCaoTongHop\BaoCaoBanHang\rptDoiChieuCongNo_Form3.rpt"

                        End Select

                        cryRpt = rpt.InitReport(filereport, True)
                        If cryRpt Is Nothing Then Exit Sub
                        ' Unlike most cases, the dates are passed here as Date values, not
                        ' formatted strings.
                        rpt.SetParameter(cryRpt, m_CPUID, dtFrom.Value, dtTo.Value, mbc.i_FormatCur)
                    End If
                Case 3007

                    ' Index 0 uses the PathFile report; any other index uses the _Mau2 query and
                    ' report.
                    If Me.cboType.SelectedIndex = 0 Then
                        dt = cls.rptBaoCaoDoanhThuTheoNgay(m_CPUID, objectGroup, strObject, empID, dtTo.Value, Me.chkEmpLogin.Checked, m_SysCur, m_UIDLogin)
                    Else
                        ' The last four characters, the ".rpt" extension, are replaced, e.g.
                        ' "\Reports\A\rptX.rpt" becomes "\Reports\A\rptX_Mau2.rpt"; a path shorter
                        ' than four characters makes Substring throw, and the Catch shows that.
                        sParentPath = sParentPath.Substring(0, sParentPath.Length - 4) & "_Mau2.rpt"
                        dt = cls.rptBaoCaoDoanhThuTheoNgay_Mau2(m_CPUID, objectGroup, strObject, empID, dtTo.Value, Me.chkEmpLogin.Checked, m_SysCur, m_UIDLogin)
                    End If
                    If isView Then
                        Dim frm As New frmDataView(dt, "BaoCaoDoanhThuTheoNgay", sID)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text

                        frm.Show()
                    Else
                        cryRpt = rpt.InitReport(Application.StartupPath & sParentPath, True)
                        rpt.SetParameter(cryRpt, m_CPUID, cboEmp.Text, dtTo.Value, m_SysCur, mbc.i_FormatCur, mbc.i_FormatNum)
                    End If
                Case Else
                    ' Unknown IDs leave without output, so the report viewer below is only reached
                    ' by cases that set cryRpt.
                    Exit Sub
            End Select

            ' Only print mode reaches this viewer; grid-mode cases have already shown their form
            ' and end the Select without building a report.
            If isView = False Then
                Dim GeneralReport As New FrmReport
                GeneralReport.rpt.ReportSource = cryRpt
                GeneralReport.Show()
            End If
        Catch ex As Exception
            ' Any exception in the method, such as a failed cast, query or report load, is shown
            ' as a message and nothing further is displayed.
            ShowMsg(ex.Message, m_MsgCaption)
            Exit Sub
        End Try
#End Region
    End Sub

#End Region


End Class
