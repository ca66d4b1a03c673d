' Imports Excel rows as outgoing orders and supports the order form's product panel. The import
' reads column positions from an XML config, checks every sheet row against customers, products
' and the store and employee lists, and groups the rows into one header per voucher number. Each
' header is then loaded into the form, its detail rows are added through AddProduct, and SubTotal,
' SAVE and ClearInfo run in that order before the next header. The other helpers fill the unit
' grid with prices scaled by price level, show the product photo, load and filter the product
' list, and rename detail lines.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Color
Imports System.Data.OleDb
Imports NewDB

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "Khai báo"
#End Region

    Private Sub ImportMulti000()
        Try
            ' The config file sits under the application folder; without it nothing is read from
            ' Excel.
            Dim bfname As String = Application.StartupPath + "\FormImport\PhieuXuat.xml"
            If Not System.IO.File.Exists(bfname) Then
                ShowMsg("Không tìm thấy đường dẫn file(" + bfname + ")", "Thông báo")
                Exit Sub
            End If
            Dim dsConfig As New DataSet
            dsConfig.ReadXml(bfname)
            Dim dtConfig As DataTable = dsConfig.Tables(0)
            If dtConfig.Rows.Count = 0 Then
                ShowMsg("File cấu hình không có thông tin", "Thông báo")
                Exit Sub
            End If
            ' getColconfig returns -1 for a missing key, and each such case ends the import
            ' silently.
            Dim cSoPhieu As Integer = getColconfig(dtConfig, "Sophieu")
            If cSoPhieu = -1 Then Exit Sub
            Dim cNgay As Integer = getColconfig(dtConfig, "NgayXuat")
            If cNgay = -1 Then Exit Sub
            Dim cMaKH As Integer = getColconfig(dtConfig, "MaKH")
            If cMaKH = -1 Then Exit Sub
            ' These positions are fixed, unlike the ones read from the config, so the sheet must
            ' keep them in these columns.
            Dim cDis As Integer = 4
            Dim cMDis As Integer = 5
            Dim cVAT As Integer = 6
            Dim cTenNV As Integer = 7
            Dim cTenKho As Integer = 8
            Dim cNote As Integer = 9
            Dim cMaVT As Integer = getColconfig(dtConfig, "Mahang")
            If cMaVT = -1 Then Exit Sub
            Dim cSL As Integer = getColconfig(dtConfig, "slg")
            If cSL = -1 Then Exit Sub
            Dim cDvt As Integer = getColconfig(dtConfig, "Dvt")
            If cDvt = -1 Then Exit Sub
            Dim cGB As Integer = getColconfig(dtConfig, "dongia")
            If cGB = -1 Then Exit Sub
            Dim cBH As Integer = 15
            Dim cHM As Integer = 16
            Dim cSoKM As Integer = 17

            ' A Nothing result means no sheet was imported, so the method just returns.
            Dim dtXuat As DataTable = ImportExcel()
            If dtXuat Is Nothing Then Exit Sub
            ' The voucher column's header text is kept so the second pass can filter dtXuat by
            ' name in a Select expression.
            Dim MaPhieu As String = dtXuat.Columns(cSoPhieu).ColumnName
            Dim dtMain As New DataTable
            dtMain.Columns.Add("Sophieu")
            dtMain.Columns.Add("NgayXuat", GetType(Date))
            dtMain.Columns.Add("MaKH")
            dtMain.Columns.Add("ObjID")
            dtMain.Columns.Add("f_Dis", GetType(Double))
            dtMain.Columns.Add("m_Dis", GetType(Double))
            dtMain.Columns.Add("f_VAT", GetType(Double))
            dtMain.Columns.Add("EmpID")
            dtMain.Columns.Add("StoID")
            dtMain.Columns.Add("Note")
            Dim dr() As DataRow = Nothing
            ' Only rows that reach the end of the loop advance this counter. A row skipped for an
            ' empty voucher number does not.
            Dim iRowIndex As Integer = 2
            ' This extra column carries each row's resolved product ID from the checking pass to
            ' the adding pass.
            dtXuat.Columns.Add("strProductKey")
            ' First pass: any failed check ends the whole import with a message before any order
            ' is saved.
            For Each r As DataRow In dtXuat.Rows
                If (r(cSoPhieu).ToString = "") Then Continue For
                '=======Kiem tra Mã khách hàng
                Dim strObjKey As String = ""
                If (r(cMaKH).ToString <> "") Then
                    strObjKey = clsOb.getCode(r(cMaKH).ToString)
                    If strObjKey = "" Then
                        ShowMsg("Mã khách hàng '" & r(cMaKH).ToString & "' tại dòng (" & iRowIndex.ToString & ") không tồn tại trong hệ thống !", "Thông báo")
                        Exit Sub
                    End If
                Else
                    ShowMsg("Mã khách hàng tại dòng (" & iRowIndex.ToString & ") chưa nhập !", "Thông báo")
                    Exit Sub
                End If
                'Kiểm tra nhân viên phụ trách
                Dim strEmpKey As String = ""
                Dim dtData As DataTable = cboEmployee.DataSource
                ' Employee matching is a substring match on the name, and the first hit wins. No
                ' match leaves EmpID empty and is not an error.
                If dtData IsNot Nothing AndAlso r(cTenNV).ToString.Trim <> "" Then
                    Dim row() As DataRow = dtData.Select("s_Name like '%" & r(cTenNV).ToString.Replace("'", "''") & "%'")
                    If row.Length <> 0 Then
                        strEmpKey = IsNull(row(0)("s_ID"), "")
                    End If
                End If
                '=====check kho hàng
                Dim strStoreKey As String = ""
                ' An empty store name stops the import, but a name with no match only leaves StoID
                ' empty.
                If r(cTenKho).ToString <> "" Then
                    Dim dtStore As DataTable = cboStore.DataSource
                    If dtStore IsNot Nothing Then
                        Dim rowStore() As DataRow = dtStore.Select("s_Name like '%" & r(cTenKho).ToString.Replace("'", "''") & "%'")
                        If rowStore.Length <> 0 Then
                            strStoreKey = IsNull(rowStore(0)("s_ID"), "")
                        End If
                    End If
                Else
                    ShowMsg("Tên kho hàng xuất tại dòng (" & iRowIndex.ToString & ") không được trống !", "Thông báo")
                    Exit Sub
                End If
                '=====Kiem tra ma vat tu
                Dim strProductKey As String = ""
                If Not IsDBNull(r(cMaVT)) AndAlso r(cMaVT).ToString.Trim <> "" Then
                    strProductKey = clsPro.getID(r(cMaVT).ToString, "")
                    If strProductKey = "" Then
                        ShowMsg("Mã hàng '" & r(cMaVT).ToString.Trim & "' tại dòng (" & iRowIndex.ToString & ") chưa được định nghĩa trong hệ thống !", "Thông báo")
                        Exit Sub
                    Else
                        r("strProductKey") = strProductKey
                    End If
                Else
                    ShowMsg("Thông tin hàng hóa tại dòng (" & iRowIndex.ToString & ") chưa có !", "Thông báo")
                    Exit Sub
                End If
                ' Apostrophes are doubled so the voucher number is safe inside the Select filter
                ' string.
                dr = dtMain.Select("Sophieu='" + r(cSoPhieu).ToString.Replace("'", "''") + "'")
                ' Only the first row of each voucher creates a header. For rows A, A, B, two
                ' headers are made, and A's date, customer, discounts, VAT, employee, store and
                ' note come from its first row.
                If dr.Length = 0 Then
                    Dim rMain As DataRow = dtMain.NewRow
                    rMain("Sophieu") = r(cSoPhieu).ToString     '0
                    ' Formatting and then parsing the date drops any time part.
                    rMain("NgayXuat") = CDate(Format(r(cNgay), "yyyy-MM-dd"))     '1
                    rMain("MaKH") = r(cMaKH)
                    rMain("ObjID") = strObjKey
                    rMain("f_Dis") = r(cDis)            '4
                    rMain("m_Dis") = r(cMDis)           '5
                    rMain("f_VAT") = r(cVAT)            '6
                    rMain("EmpID") = strEmpKey          '7
                    rMain("StoID") = strStoreKey
                    rMain("Note") = r(cNote)
                    dtMain.Rows.Add(rMain)
                End If
                iRowIndex += 1
            Next

            iRowIndex = 2
            ' Second pass: each header becomes one saved order.
            For Each rMain As DataRow In dtMain.Rows
                Dim strMainNote As String = ""
                txtChar.Text = rMain("Sophieu").ToString              '0
                dtOrderDate.Value = rMain("NgayXuat")
                ' Fields are assigned only when a value is present and, for the numbers, non-zero.
                ' Otherwise the control keeps whatever it holds at that moment.
                If Not IsDBNull(rMain("Note")) Then txtMemo.Text = rMain("Note").ToString
                If (rMain("StoID") <> "") Then cboStore.Value = rMain("StoID")
                If Not IsDBNull(rMain("f_VAT")) Then
                    If rMain("f_VAT") <> 0 Then
                        ' The flag is set only for a non-zero VAT, and it is set before the tax
                        ' combo value changes.
                        iKeyTax = 1
                        cboTax.Value = rMain("f_VAT")
                    End If
                End If
                If Not IsDBNull(rMain("f_Dis")) Then
                    If rMain("f_Dis") <> 0 Then
                        txtPercent.Text = rMain("f_Dis")
                    End If
                End If
                If Not IsDBNull(rMain("m_Dis")) Then
                    If rMain("m_Dis") <> 0 Then
                        txtMPercent.Text = rMain("m_Dis")
                    End If
                End If
                'chon khach hang
                SelectObject(rMain("ObjID").ToString)
                If rMain("EmpID") <> "" Then cboEmployee.Value = rMain("EmpID")
                ' The detail rows are found by the voucher column name saved earlier.
                dr = dtXuat.Select("[" & MaPhieu & "]='" + rMain("Sophieu").ToString.Replace("'", "''") + "'")
                For Each row As DataRow In dr
                    Dim strProductKey As String = row("strProductKey").ToString
                    Dim strUnit As String = row(cDvt).ToString
                    Dim dQuantity As Double = 0
                    '==========Kiem tra so luong hang
                    If Not IsDBNull(row(cSL)) AndAlso IsNumeric(row(cSL)) Then
                        dQuantity = CDbl(row(cSL))
                    ElseIf row(cSL).ToString = "" Then
                        ShowMsg("Mặt hàng tại dòng (" & iRowIndex.ToString & ") chưa nhập số lượng !", "Thông báo")
                        iRowIndex += 1
                        Continue For
                    ElseIf Not IsNumeric(row(cSL)) Then
                        ShowMsg("Mặt hàng tại dòng (" & iRowIndex.ToString & ") số lượng cần nhập kiểu số !", "Thông báo")
                        iRowIndex += 1
                        Continue For
                    End If
                    ' A missing or non-numeric price stays -1 when it is passed to AddProduct. The
                    ' two values read from cBH and cHM default to 0.
                    Dim dOrderPrice As Double = -1
                    If Not IsDBNull(row(cGB)) AndAlso IsNumeric(row(cGB)) Then
                        dOrderPrice = CDbl(row(cGB))
                    End If
                    Dim f_UnitPrice As Double = 0
                    If Not IsDBNull(row(cBH)) AndAlso IsNumeric(row(cBH)) Then
                        f_UnitPrice = CDbl(row(cBH))
                    End If
                    Dim f_UnitPri As Double = 0
                    If Not IsDBNull(row(cHM)) AndAlso IsNumeric(row(cHM)) Then
                        f_UnitPri = CDbl(row(cHM))
                    End If
                    Dim strNote As String = row(cSoKM).ToString
                    AddProduct(strProductKey, strUnit, dQuantity, dOrderPrice, False, False, f_UnitPrice, f_UnitPri, strNote, True, 0)
                    iRowIndex += 1
                Next
                SubTotal(True)
                ' A failed save stops the loop, but orders already saved by earlier headers stay
                ' saved.
                If Not SAVE() Then Exit Sub
                ' The form is cleared before the next header so one voucher's lines do not carry
                ' into the next.
                ClearInfo(0)
                txtBarcode.Focus()
            Next
        Catch ex As Exception
            ' Any exception ends the import with its message, again after whatever saves already
            ' happened.
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        ' "-2" marks that no group is selected. When there is no group and no ProID, the grid's
        ' data source is left unchanged.
        Dim s_GroupID As String = "-2"
        If cboGroup.Value IsNot Nothing Then s_GroupID = cboGroup.Value

        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        If ProID <> "" Or s_GroupID <> "-2" Then
            Dim dt As DataTable = clsPro.getListUnitSale("", s_GroupID, ProID)
            If dt IsNot Nothing Then
                Dim strGrID As String = ""
                Dim strObjID As String = ""
                ' The customer's group and ID are taken from the object combo's active row, if
                ' there is one, so the price level can depend on the customer.
                Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow = cboObject.ActiveRow
                If Not Row Is Nothing AndAlso Row.Index <> -1 Then
                    If Not IsDBNull(Row.Cells("s_ObjectGroup_ID").Value) Then strGrID = Row.Cells("s_ObjectGroup_ID").Value
                    If Not IsDBNull(Row.Cells("s_ID").Value) Then strObjID = Row.Cells("s_ID").Value
                End If
                If mbc.b_ApplyPrice Then
                    Dim PriceLevelID As String = ""
                    If mbc.b_ApplyPrice And Not cboPrice.ActiveRow Is Nothing Then
                        PriceLevelID = cboPrice.ActiveRow.Cells("Level_ID").Value
                    End If
                    Dim price As MProduct = GetPriceLevel(ProID, PriceLevelID, strGrID, strObjID)
                    Dim dPrice As Double = Convert.ToDouble(price.m_UnitPrice)
                    bExistsPriceLevel = price.b_Visible
                    ' Each unit's price is the level price times that unit's conversion quantity.
                    ' For example, a price of 10000 and a converted quantity of 12 give 120000.
                    ' Prices of 0 or -1 leave the list prices as they were.
                    If bExistsPriceLevel AndAlso dPrice <> 0 AndAlso dPrice <> -1 Then
                        For Each rUnit As DataRow In dt.Rows
                            rUnit("Giaban") = dPrice * rUnit("f_ConvertedQuantity")
                        Next
                    End If
                End If
            End If
            GridUnit.DataSource = dt
        End If
    End Sub
    Private Function toImage(ByVal ArrByte As Byte()) As Image
        ' Arrays shorter than 50 bytes are treated as no image.
        If ArrByte Is Nothing OrElse (ArrByte.Length < 50) Then Return Nothing
        ' The stream is not disposed because Image.FromStream needs it to stay open for the life
        ' of the image.
        Dim ms As MemoryStream = New MemoryStream(ArrByte)
        Return Image.FromStream(ms)
    End Function
    Private Sub LoadImage(ByVal ProDuct_ID As String)
        ' The picture is cleared first, so a product with no photo never shows the previous
        ' product's image.
        If ckViewImage.Checked Then
            pic1.Image = Nothing
            If ProDuct_ID = "" Then
                Exit Sub
            End If
            Dim Product As MPR_PhotoProducts = clsPro.LoadIMG(ProDuct_ID)
            If Product Is Nothing OrElse Product.im_Photo Is Nothing Then
                pic1.Image = Nothing
            Else
                pic1.Image = toImage(Product.im_Photo)
            End If
        Else
            pic1.Image = Nothing
        End If
    End Sub
    Private Sub LoadProduct()
        ' Both a store and a group are needed, because the list is built per group and stock is
        ' checked per store.
        If cboStore.Value Is Nothing Then Exit Sub
        If cboGroup.Value Is Nothing Then Exit Sub
        Dim IsNew As Boolean = False

        If Me.RProductID.Checked = True Then IsNew = True
        GridProduct.DataSource = DanhSachHangHoa(cboGroup.Value, OptionAddOrNew.None, cboStore.Value, m_CheckInstock, False, "", False, False, mbc.ShowPriceLevel)
        ShowColumnChoose()
        SetLabelStatus()
        ' The price combo is disabled only when a list was loaded and it has no rows. A Nothing
        ' source leaves it enabled.
        If GridProduct.DataSource IsNot Nothing And GridProduct.Rows.Count = 0 Then
            cboPrice.Enabled = False
        Else
            cboPrice.Enabled = True
        End If
    End Sub
    Private Sub FilterProduct()
        ' The barcode and both find boxes are passed as criteria for the product grid, along with
        ' the state of Ch2.
        FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, True, Ch2.Checked)
    End Sub
    ''' <summary>
    ''' Every detail line whose s_Product_ID matches gets the new code and name. If the grid has no
    ''' data, or no line matches, nothing changes.
    ''' </summary>
    Sub UpdateProductSelect(ByVal s_ID As String, ByVal Product_ID As String, ByVal Product_Name As String)
        Dim dtDetail As DataTable = grid.DataSource
        If dtDetail Is Nothing Then Exit Sub
        Dim rs() As DataRow = dtDetail.Select("s_Product_ID='" + s_ID.Replace("'", "''") + "'")
        If rs.Length > 0 Then
            For Each r As DataRow In rs
                r("Product_IDchar") = Product_ID
                r("Product_Name") = Product_Name
            Next
        End If
    End Sub
End Class
