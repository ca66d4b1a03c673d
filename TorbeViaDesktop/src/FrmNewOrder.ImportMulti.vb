' Imports several orders at once from a spreadsheet into the order form. Column positions come
' from an XML config file, and the rows come from ImportExcel. A first pass collects one header
' row per distinct Sophieu value into dtOrder and checks the customer and store. A second pass,
' with _IsImportMulti set, does the following for each header: fills the form controls, adds every
' matching line through AddProduct, runs SubTotal and SAVE, then calls ClearInfo before the next
' order.
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports TorbeVia.BLL

Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.IO

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    Private Sub ImportMulti()
        Try
            Dim ds As New DataSet
            ' The config is read from a fixed path under the application's startup folder, so the
            ' import stops with a message if that file is absent.
            Dim filexml As String = Application.StartupPath & "\FormImport\PhieuXuat.xml"
            If IO.File.Exists(filexml) = False Then
                ShowMsg("Không tìm thấy đường dẫn file(" & filexml & ")", "Thông báo")
                Exit Sub
            End If
            ds.ReadXml(filexml)

            ' Only the first table of the config is used, and it is passed to getColconfig for
            ' each column lookup.
            Dim dtColConfig As DataTable = ds.Tables(0)
            If dtColConfig.Rows.Count = 0 Then
                ShowMsg("File cấu hình không có thông tin", "Thông báo")
                Exit Sub
            End If

            ' Every lookup returning -1 aborts the import, so all nineteen keys, header and line
            ' fields alike, must be present in the config.
            Dim iCol_Sophieu As Int32 = getColconfig(dtColConfig, "Sophieu")
            If iCol_Sophieu = -1 Then Exit Sub
            Dim iCol_Ngay As Int32 = getColconfig(dtColConfig, "Ngay")
            If iCol_Ngay = -1 Then Exit Sub
            Dim iCol_MaDT As Int32 = getColconfig(dtColConfig, "MaDT")
            If iCol_MaDT = -1 Then Exit Sub
            Dim iCol_CK As Int32 = getColconfig(dtColConfig, "CK")
            If iCol_CK = -1 Then Exit Sub
            Dim iCol_TienCK As Int32 = getColconfig(dtColConfig, "TienCK")
            If iCol_TienCK = -1 Then Exit Sub
            Dim iCol_VAT As Int32 = getColconfig(dtColConfig, "VAT")
            If iCol_VAT = -1 Then Exit Sub
            Dim iCol_NVien As Int32 = getColconfig(dtColConfig, "NVien")
            If iCol_NVien = -1 Then Exit Sub
            Dim iCol_Khohang As Int32 = getColconfig(dtColConfig, "Khohang")
            If iCol_Khohang = -1 Then Exit Sub
            Dim iCol_Note As Int32 = getColconfig(dtColConfig, "Note")
            If iCol_Note = -1 Then Exit Sub

            Dim iCol_Mahang As Int32 = getColconfig(dtColConfig, "Mahang")
            If iCol_Mahang = -1 Then Exit Sub
            Dim iCol_Sl As Int32 = getColconfig(dtColConfig, "slg")
            If iCol_Sl = -1 Then Exit Sub
            Dim iCol_Dvt As Int32 = getColconfig(dtColConfig, "Dvt")
            If iCol_Dvt = -1 Then Exit Sub
            Dim iCol_Dongia As Int32 = getColconfig(dtColConfig, "dongia")
            If iCol_Dongia = -1 Then Exit Sub
            Dim iCol_CKHH As Int32 = getColconfig(dtColConfig, "CKHH")
            If iCol_CKHH = -1 Then Exit Sub
            Dim iCol_TienCKHH As Int32 = getColconfig(dtColConfig, "TienCKHH")
            If iCol_TienCKHH = -1 Then Exit Sub
            Dim iCol_NoteHH As Int32 = getColconfig(dtColConfig, "NoteHH")
            If iCol_NoteHH = -1 Then Exit Sub

            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then Exit Sub

            ' The Sophieu column name is kept so the second pass can filter dt by name with
            ' Select.
            Dim sColSophieu As String = dt.Columns(iCol_Sophieu).ColumnName
            Dim dtOrder As New DataTable
            dtOrder.Columns.Add("Sophieu")
            dtOrder.Columns.Add("NgayXuat", GetType(DateTime))
            dtOrder.Columns.Add("MaKH")
            dtOrder.Columns.Add("ObjID")
            dtOrder.Columns.Add("f_Dis", GetType(Double))
            dtOrder.Columns.Add("m_Dis", GetType(Double))
            dtOrder.Columns.Add("f_VAT", GetType(Double))
            dtOrder.Columns.Add("EmpID")
            dtOrder.Columns.Add("StoID")
            dtOrder.Columns.Add("Note")
            Dim rowsHead() As DataRow = Nothing
            ' iRow is the row number shown in messages and starts at 2, so dt's first row is
            ' reported as row 2. Every skip path must increment it, or later messages would point
            ' to the wrong row.
            Dim iRow As Int32 = 2
            For Each dr As DataRow In dt.Rows
                ' Rows with an empty Sophieu are ignored silently, with no message.
                If dr(iCol_Sophieu).ToString() = "" Then
                    iRow += 1
                    Continue For
                End If

                Dim obID As String = ""
                If dr(iCol_MaDT).ToString() <> "" Then
                    ' A non-empty customer code that getCode cannot resolve skips the row. The
                    ' same Sophieu can still produce a header from a later row that passes.
                    obID = clsOb.getCode(dr(iCol_MaDT).ToString())
                    If obID = "" Then
                        ShowMsg("Mã khách hàng '" & dr(iCol_MaDT).ToString & "' tại dòng (" & iRow.ToString() & ") không tồn tại trong hệ thống !", "Thông báo")
                        iRow += 1
                        Continue For
                    End If
                Else
                    ShowMsg("Mã khách hàng tại dòng (" & iRow.ToString() & ") chưa nhập !", "Thông báo")
                    iRow += 1
                    Continue For
                End If

                Dim sIDEmp As String = ""
                Dim dtEmp As DataTable = cboEmployee.DataSource
                If Not dtEmp Is Nothing AndAlso dr(iCol_NVien).ToString() <> "" Then
                    ' This is a substring LIKE match, and the first matching employee wins. Quotes
                    ' are doubled so an apostrophe in a name cannot break the filter. If no
                    ' employee matches, EmpID is left empty and the row still counts.
                    Dim rowemps() As DataRow = dtEmp.Select("s_Name like '%" & dr(iCol_NVien).ToString().Replace("'", "''") & "%'")
                    If rowemps.Length <> 0 Then
                        sIDEmp = IsNull(rowemps(0)("s_ID"), "")
                    End If
                End If
                Dim sIDSto As String = ""
                ' A blank store name skips the row. A store name that matches nothing only leaves
                ' StoID empty.
                If dr(iCol_Khohang).ToString() <> "" Then
                    Dim dtSto As DataTable = cboStore.DataSource
                    If Not dtSto Is Nothing Then
                        Dim rowSto() As DataRow = dtSto.Select("s_Name like '%" & dr(iCol_Khohang).ToString().Replace("'", "''") & "%'")
                        If rowSto.Length <> 0 Then
                            sIDSto = IsNull(rowSto(0)("s_ID"), "")
                        End If
                    End If
                Else
                    ShowMsg("Tên kho hàng xuất tại dòng (" & iRow.ToString() & ") không được trống !", "Thông báo")
                    iRow += 1
                    Continue For
                End If


                ' Only the first valid row for each Sophieu fills the header. Header columns on
                ' later rows with the same Sophieu are ignored.
                rowsHead = dtOrder.Select("Sophieu='" & dr(iCol_Sophieu).ToString().Replace("'", "''") & "'")
                If rowsHead.Length = 0 Then
                    Dim rowAdd As DataRow = dtOrder.NewRow
                    rowAdd("Sophieu") = dr(iCol_Sophieu).ToString()
                    ' Formatting to yyyy-MM-dd and converting back drops any time part of the
                    ' date.
                    rowAdd("NgayXuat") = CDate(Format(dr(iCol_Ngay), "yyyy-MM-dd"))
                    rowAdd("MaKH") = dr(iCol_MaDT)
                    rowAdd("ObjID") = obID
                    rowAdd("f_Dis") = dr(iCol_CK)
                    rowAdd("m_Dis") = dr(iCol_TienCK)
                    rowAdd("f_VAT") = dr(iCol_VAT)
                    rowAdd("EmpID") = sIDEmp
                    rowAdd("StoID") = sIDSto
                    rowAdd("Note") = dr(iCol_Note)
                    dtOrder.Rows.Add(rowAdd)
                End If
                iRow += 1
            Next

            ' The flag is raised before the form is driven programmatically, and the Finally block
            ' resets it on every exit path.
            _IsImportMulti = True
            Me.txtBarcode.Focus()

            ' The object group is forced to -1 once, before any customer is assigned from the
            ' orders.
            If Me.CboObjectGroup.Value Is Nothing OrElse Me.CboObjectGroup.Value <> "-1" Then
                Me.CboObjectGroup.Value = "-1"
            End If
            iRow = 2
            For Each row As DataRow In dtOrder.Rows
                Dim pk As String = ""

                txtChar.Text = row("Sophieu").ToString()
                dtOrderDate.Value = row("NgayXuat")
                cboObject.Value = row("ObjID").ToString
                If Not IsDBNull(row("Note")) Then
                    txtMemo.Text = row("Note").ToString
                End If



                ' Employee and store are only assigned when the first pass resolved an ID.
                ' Otherwise the controls keep their current values.
                If row("EmpID") <> "" Then cboEmployee.Value = row("EmpID")

                If row("StoID") <> "" Then cboStore.Value = row("StoID")

                If Not IsDBNull(row("f_VAT")) Then
                    If row("f_VAT") <> 0 Then
                        ' iKeyTax is set before cboTax is assigned, and only for a non-zero VAT.
                        iKeyTax = 1
                        cboTax.Value = row("f_VAT")
                    End If
                End If
                If Not IsDBNull(row("f_Dis")) Then
                    ' A zero or null percent or amount discount leaves the corresponding text box
                    ' untouched.
                    If row("f_Dis") <> 0 Then txtPercent.Text = row("f_Dis")
                End If
                If Not IsDBNull(row("m_Dis")) Then
                    If row("m_Dis") <> 0 Then txtMPercent.Text = row("m_Dis")
                End If

                ' The column name is bracketed so names with spaces are valid in the filter. This
                ' Select returns all dt rows with this Sophieu, including rows whose header checks
                ' failed in the first pass.
                rowsHead = dt.Select("[" & sColSophieu & "]='" & row("Sophieu").ToString().Replace("'", "''") & "'")

                For Each rowX As DataRow In rowsHead
                    ' The row number is recomputed from the row's position in dt. For example,
                    ' index 5 is reported as row 7.
                    iRow = dt.Rows.IndexOf(rowX) + 2
                    Dim sIDPro As String = ""
                    If Not IsDBNull(rowX(iCol_Mahang)) AndAlso rowX(iCol_Mahang).ToString().Trim() <> "" Then
                        ' A product code that getID cannot resolve skips only this line, and the
                        ' rest of the order is still imported.
                        sIDPro = clsPro.getID(rowX(iCol_Mahang).ToString(), "")
                        If sIDPro = "" Then
                            ShowMsg("Mã hàng '" & rowX(iCol_Mahang).ToString().Trim() & "' tại dòng (" & iRow.ToString() & ") chưa được định nghĩa trong hệ thống !", "Thông báo")
                            iRow += 1
                            Continue For
                        End If
                    Else
                        ShowMsg("Thông tin hàng hóa tại dòng (" & iRow.ToString() & ") chưa có !", "Thông báo")
                        iRow += 1
                        Continue For
                    End If

                    Dim sName As String = rowX(iCol_Dvt).ToString()
                    Dim dSL As Double = 0
                    ' A null quantity turns into an empty string, so it falls into the "not
                    ' entered" branch. Any other non-numeric text gets the "must be numeric"
                    ' message.
                    If IsDBNull(rowX(iCol_Sl)) = False AndAlso IsNumeric(rowX(iCol_Sl)) = True Then
                        dSL = rowX(iCol_Sl)
                    ElseIf rowX(iCol_Sl).ToString() = "" Then
                        ShowMsg("Mặt hàng tại dòng (" & iRow.ToString() & ") chưa nhập số lượng !", "Thông báo")
                        iRow += 1
                        Continue For
                    ElseIf IsNumeric(rowX(iCol_Sl)) = False Then
                        ShowMsg("Mặt hàng tại dòng (" & iRow.ToString() & ") số lượng cần nhập kiểu số !", "Thông báo")
                        iRow += 1
                        Continue For
                    End If
                    ' A missing or non-numeric unit price is passed to AddProduct as -1. Line
                    ' discounts default to 0.
                    Dim dSODB As Double = -1
                    If IsDBNull(rowX(iCol_Dongia)) = False AndAlso IsNumeric(rowX(iCol_Dongia)) = True Then
                        dSODB = rowX(iCol_Dongia)
                    End If

                    Dim fF_Dis As Double = 0
                    If IsDBNull(rowX(iCol_CKHH)) = False AndAlso IsNumeric(rowX(iCol_CKHH)) = True Then
                        fF_Dis = rowX(iCol_CKHH)
                    End If

                    Dim fM_Dis As Double = 0
                    If IsDBNull(rowX(iCol_TienCKHH)) = False AndAlso IsNumeric(rowX(iCol_TienCKHH)) = True Then
                        fM_Dis = rowX(iCol_TienCKHH)
                    End If

                    Dim sNote As String = rowX(iCol_NoteHH).ToString()

                    AddProduct(sIDPro, sName, dSL, dSODB, _
                               False, False, fF_Dis, fM_Dis, sNote, True, 0)

                    iRow += 1

                Next
                ' Totals are recomputed after all lines are added and before saving.
                SubTotal(True)
                ' A failed save stops the whole import. Orders saved earlier remain, and the
                ' remaining orders are not processed.
                If SAVE() = False Then
                    Exit Sub
                End If
                ShowMsgInfo("Import OK phiếu xuất có số hóa đơn '" & row("Sophieu").ToString() & "'", "Thông báo")

                ' The form is cleared so the next order starts without lines carried over from
                ' this one.
                ClearInfo(0)


            Next
        Catch ex As Exception
            ' Any exception shows its message and ends the import, leaving the orders already
            ' saved in place.
            ShowMsg(ex.Message, "Thông báo")
        Finally
            _IsImportMulti = False
        End Try
    End Sub

End Class
