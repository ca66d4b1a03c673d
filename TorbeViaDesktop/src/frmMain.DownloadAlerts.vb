Imports system.IO
Imports System.Data
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports System.Threading
Imports TorbeVia.Ulti.RENTAREL_ULTI

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "File"
#Region "SendData "

    ''' <summary>
    ''' Reads the pending count for one document type from the first cell of ds.Tables(n). When the
    ''' count is above zero, it asks whether to download and opens FrmOrderDownHQ on any answer
    ''' other than No.
    ''' </summary>
    Private Sub MyAlert(ByVal ds As DataSet, ByVal n As Integer)
        Dim sCount As Integer = 0
        If ds IsNot Nothing Then
            Dim dtb As DataTable

            dtb = ds.Tables(n)
            ' When ds is not Nothing, it must hold a table at index n with at least one row whose
            ' first cell converts to Integer; otherwise this line throws, and nothing here catches
            ' it.
            sCount = dtb.Rows(0).Item(0)
        End If
        ' A missing DataSet leaves sCount at 0, so the method does nothing; a count of 0 or less
        ' is handled the same way.
        If sCount > 0 Then
            Dim sMsg As String = ""

            ' n picks only the wording: all eight cases open the same FrmOrderDownHQ, and an n
            ' outside 0 to 7 matches no case and shows nothing.
            Select Case n
                Case 0
                    ' With m_Lang 1, the count sits inside a Vietnamese sentence. Any other
                    ' language takes the text from clsLang and appends the count in parentheses,
                    ' so a count of 3 ends the message with "(3)".
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu xuất chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1295) & "(" & sCount.ToString & ")"
                    End If

                    ' Exit Select leaves only this case, so a No ends the method; the download
                    ' form is disposed once its dialog closes.
                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()


                Case 1
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu nhập chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1271) & "(" & sCount.ToString & ")"
                    End If

                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()

                Case 2
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu xuất khác chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1297) & "(" & sCount.ToString & ")"
                    End If

                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()


                Case 3
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu nhập khác chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1298) & "(" & sCount.ToString & ")"
                    End If

                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()

                Case 4
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu thu chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1301) & "(" & sCount.ToString & ")"
                    End If

                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()

                Case 5
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu chi chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1303) & "(" & sCount.ToString & ")"
                    End If

                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()

                Case 6
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu nhập trả chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1305) & "(" & sCount.ToString & ")"
                    End If

                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()
                ' Cases 1 to 7 repeat case 0 with their own message text, so a change to the
                ' download step has to be made in every case.
                Case 7
                    If m_Lang = 1 Then
                        sMsg = "Có " & sCount.ToString & " phiếu xuất trả chưa DowLoad. Có DowLoad không?"
                    Else
                        sMsg = clsLang.getLang(m_Lang, 1306) & "(" & sCount.ToString & ")"
                    End If

                    If ShowMsgYesNo(sMsg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Select
                    Dim ofrm As New FrmOrderDownHQ
                    ofrm.ShowDialog()
                    ofrm.Dispose()
            End Select

        End If

    End Sub
    ''' <summary>
    ''' Builds the empty list that addListDownload fills: a label, a numeric code for it, the
    ''' function text, a function code, a date and an id.
    ''' </summary>
    Private Function initTable() As DataTable
        Dim tb As New DataTable
        tb.Columns.Clear()
        tb.Columns.Add("NghiepVu", GetType(String))
        tb.Columns.Add("MaNghiepVu", GetType(Integer))
        tb.Columns.Add("ChucNang", GetType(String))
        tb.Columns.Add("MaChucNang", GetType(Integer))
        tb.Columns.Add("daymonth", GetType(DateTime))
        tb.Columns.Add("id", GetType(String))
        Return tb
    End Function

    ''' <summary>
    ''' Turns the per-table counts in tbAddNew (columns ten and c) into rows of tb, whose column
    ''' order must match initTable. tb is changed in place and keeps any rows it already had.
    ''' </summary>
    Private Sub addListDownload(ByRef tb As DataTable, ByVal tbAddNew As DataTable)
        ' Every row added here gets this fixed date, the current m_AddNew text, function code 2
        ' and an empty id.
        Dim day As DateTime = CDate("1900-1-1")
        Dim sAddNew As String = m_AddNew
        Dim nBaoGia As Integer = 0
        Dim nDatHangXuat As Integer = 0
        Dim nBanHang As Integer = 0
        Dim nTraHangVe As Integer = 0
        Dim nDatHangNhap As Integer = 0
        Dim nMuaHang As Integer = 0
        Dim nXuatChuyenKho As Integer = 0
        Dim nNhapChuyenKho As Integer = 0

        Dim nTTong As Integer = 0
        Dim nPhuongThucThuKhac As Integer = 0
        Dim nPhuongThucChiKhac As Integer = 0
        Dim nPhuongThucNhapKhac As Integer = 0
        Dim nPhuongThucXuatKhac As Integer = 0
        Dim nDonViTienTe As Integer = 0
        Dim nTaiKhoanNganHang As Integer = 0
        Dim nKyHanThanhToan As Integer = 0
        Dim nNganhHang As Integer = 0
        Dim nNhomHang As Integer = 0
        Dim nMatHang As Integer = 0
        Dim nNhanVien As Integer = 0
        Dim nNhomKhachHang As Integer = 0
        Dim nKhachHang As Integer = 0


        ' A Nothing tbAddNew adds no rows. A ten value that matches no case is ignored, and when a
        ' name repeats, the last row's count wins.
        If tbAddNew IsNot Nothing Then
            For Each rows As DataRow In tbAddNew.Rows
                Dim sTables As String
                sTables = rows.Item("ten")
                Select Case sTables
                    ' Document counts are kept as they come, so any count above zero adds that
                    ' document's row.
                    Case "baogia"
                        nBaoGia = rows.Item("c")
                    Case "dathangxuat"
                        nDatHangXuat = rows.Item("c")
                    Case "xuat"
                        nBanHang = rows.Item("c")
                    Case "xuathangtra"
                        nTraHangVe = rows.Item("c")
                    Case "dathangnhap"
                        nDatHangNhap = rows.Item("c")
                    Case "nhapmuahang"
                        nMuaHang = rows.Item("c")
                    Case "xuatck"
                        nXuatChuyenKho = rows.Item("c")
                    Case "nhapck"
                        nNhapChuyenKho = rows.Item("c")
                    ' Master-data counts are kept only when greater than the local table's
                    ' countItem(). With c 12 and 10 local items, nTTong becomes 12 and row code 10
                    ' is added; with c 10 it stays 0 and nothing is added.
                    Case "phuongthucthu"
                        Dim Bincome As New BOtherIncome
                        If CInt(rows.Item("c")) > Bincome.countItem() Then nTTong = rows.Item("c")
                    Case "phuongthucchi"
                        Dim Boutcome As New BOtherOutcome
                        ' Each key's count reaches the row whose label matches it, but through a
                        ' variable named after the previous entry. For example, "phuongthucchi" is
                        ' stored in nPhuongThucThuKhac, which adds row 11 "Phương thức chi khác".
                        ' The same shift runs down to "mucgia" in nKhachHang, so any edit must
                        ' keep each key paired with its row.
                        If CInt(rows.Item("c")) > Boutcome.countItem() Then nPhuongThucThuKhac = rows.Item("c")
                    Case "phuongthucnhap"
                        Dim BpaymentImport As New BPaymentImport
                        If CInt(rows.Item("c")) > BpaymentImport.countItem() Then nPhuongThucChiKhac = rows.Item("c")
                    Case "phuongthucxuat"
                        Dim BpaymentOrder As New BPaymentOrder
                        If CInt(rows.Item("c")) > BpaymentOrder.countItem() Then nPhuongThucNhapKhac = rows.Item("c")
                    Case "donvitiente"
                        Dim BCurrency As New BCurrency
                        If CInt(rows.Item("c")) > BCurrency.countItem() Then nPhuongThucXuatKhac = rows.Item("c")
                    Case "taikhoannganhang"
                        Dim BBank As New BBank
                        If CInt(rows.Item("c")) > BBank.countItem() Then nDonViTienTe = rows.Item("c")
                    Case "kihanthanhtoan"
                        Dim BPaymentTerm As New BPaymentTerm
                        If CInt(rows.Item("c")) > BPaymentTerm.countItem() Then nTaiKhoanNganHang = rows.Item("c")
                    Case "nganhhang"
                        Dim Bbranch As New BBranchProduct
                        If CInt(rows.Item("c")) > Bbranch.countItem() Then nKyHanThanhToan = rows.Item("c")
                    Case "nhomhang"
                        Dim BproductGroup As New BProductGroup
                        If CInt(rows.Item("c")) > BproductGroup.countItem() Then nNganhHang = rows.Item("c")
                    Case "hanghoa"
                        Dim Bproduct As New BProduct
                        If CInt(rows.Item("c")) > Bproduct.countItem() Then nNhomHang = rows.Item("c")
                    Case "nhanvien"
                        Dim Bemployees As New BEmployees
                        If CInt(rows.Item("c")) > Bemployees.countItem() Then nMatHang = rows.Item("c")
                    Case "nhomkhncc"
                        Dim Bobjectgroups As New BObjectGroups
                        If CInt(rows.Item("c")) > Bobjectgroups.countItem() Then nNhanVien = rows.Item("c")
                    Case "khncc"
                        Dim Bobject As New BObject
                        If CInt(rows.Item("c")) > Bobject.countItem() Then nNhomKhachHang = rows.Item("c")
                    Case "mucgia"
                        Dim BpriceLevel As New BPriceLevel
                        If CInt(rows.Item("c")) > BpriceLevel.countItem() Then nKhachHang = rows.Item("c")

                End Select
            Next
        End If
        ' Rows go in a fixed order, with codes 0 to 7 for documents and 10 to 23 for master data;
        ' each label comes from TextMultiLang with m_Lang, the Vietnamese text and a text number.
        If nBaoGia > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Báo giá", 562), 0, sAddNew, 2, day, "")
        End If
        If nDatHangXuat > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Đặt hàng xuất", 532), 1, sAddNew, 2, day, "")
        End If
        If nBanHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Xuất bán hàng", 497), 2, sAddNew, 2, day, "")
        End If
        If nTraHangVe > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Xuất trả hàng", 596), 3, sAddNew, 2, day, "")
        End If
        If nDatHangNhap > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Đặt hàng nhập", 536), 4, sAddNew, 2, day, "")
        End If
        If nMuaHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Nhập mua hàng", 537), 5, sAddNew, 2, day, "")
        End If
        If nXuatChuyenKho > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Xuất chuyển kho", 1502), 6, sAddNew, 2, day, "")
        End If
        If nNhapChuyenKho > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Nhập chuyển kho", 1501), 7, sAddNew, 2, day, "")
        End If
        If nTTong > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Phương thức thu khác", 62), 10, sAddNew, 2, day, "")
        End If
        If nPhuongThucThuKhac > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Phương thức chi khác", 82), 11, sAddNew, 2, day, "")
        End If
        If nPhuongThucChiKhac > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Phương thức nhập khác", 54), 12, sAddNew, 2, day, "")
        End If
        If nPhuongThucNhapKhac > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Phương thức xuất khác", 130), 13, sAddNew, 2, day, "")
        End If
        If nPhuongThucXuatKhac > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Đơn vị tiền tệ", 161), 14, sAddNew, 2, day, "")
        End If
        If nDonViTienTe > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Tài khoản ngân hàng", 155), 15, sAddNew, 2, day, "")
        End If
        If nTaiKhoanNganHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Kỳ hạn thanh toán", 145), 16, sAddNew, 2, day, "")
        End If
        If nKyHanThanhToan > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Ngành hàng", 206), 17, sAddNew, 2, day, "")
        End If
        If nNganhHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Nhóm hàng", 213), 18, sAddNew, 2, day, "")
        End If
        If nNhomHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Hàng hóa", 275), 19, sAddNew, 2, day, "")
        End If
        If nMatHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Nhân viên", 162), 20, sAddNew, 2, day, "")
        End If
        If nNhanVien > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Nhóm khách hàng-nhà cung cấp", 175), 21, sAddNew, 2, day, "")
        End If
        If nNhomKhachHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Khách hàng-nhà cung cấp", 252), 22, sAddNew, 2, day, "")
        End If
        If nKhachHang > 0 Then
            tb.Rows.Add(TextMultiLang(m_Lang, "Mức giá", 271), 23, sAddNew, 2, day, "")
        End If

    End Sub


    ''' <summary>
    ''' Each tick advances several separate tick counters, each driving one periodic job: birthday
    ''' alerts, the server date, the key or registration check and the usage-time check.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This counts ticks, not minutes: with IntervalAlertDOB 5, the counter climbs from 0 to
        ' 300 over 300 ticks, and the 301st tick resets it and shows the alerts.
        If nAlertDOB >= (mbc.IntervalAlertDOB * 60) Then
            nAlertDOB = 0
            ' With AlertDOB 0 the counter still cycles, but AlerDOB is not called.
            If mbc.AlertDOB > 0 Then AlerDOB()
        Else
            nAlertDOB += 1
        End If


        ' Once the counter passes 30 it restarts at 1, so after the first pass ngayserver() runs
        ' on every 31st tick.
        If nCountCnn2SRV > 30 Then
            nCountCnn2SRV = 1
            Dim sDate As DateTime = ngayserver()
        Else
            nCountCnn2SRV += 1

        End If
        ' The hardware-key check runs only when fOpen is set, m_nCheckKey is 1 and the copy is not
        ' a demo. Any other case falls to the registration check below, which itself needs
        ' m_nCheckKey 0.
        If fOpen AndAlso m_nCheckKey = 1 AndAlso m_fDemo = False Then
            nCountLoop += 1

            If nCountLoop > 5 Then

                ' Every sixth tick of this branch sends the machine's address with ";in" to the
                ' server; nCountLoop is zeroed after each result, success or not.
                SendMessageSRV(m_strMyIPAddress & ";in", sAddressServer)
                ' sKeyRecev holds whatever ClientKey_AfterReceive last stored and is cleared only
                ' on a match, so each success needs a new "keybms" reply.
                If sKeyRecev = "keybms" Then
                    nCountLoop = 0
                    nCountLoop1 = 0
                    sKeyRecev = ""
                    nCountDis = 0
                    ' isMsg True means no warning is on screen; the window and the Hardkey panel
                    ' are hidden only when a warning was shown.
                    If Not isMsg Then
                        isMsg = True
                        Me.frmShowMsg.Hide()
                        UltraStatusBar1.Panels("Hardkey").Visible = False
                    End If
                Else
                    ' nCountDis is tested before it grows and is zeroed by any success. Starting
                    ' from 0, 75 failed checks raise it to 75, and the 76th closes the main form.
                    If nCountDis >= 75 Then
                        fAskClose = False
                        Timer1.Stop()
                        ShowMsgMultiLang("Không tìm thấy thông tin đăng ký !", 704)
                        Me.Close()
                    Else
                        nCountDis += 1
                        ' Zeroing nCountLoop puts the next send six ticks away, the same pace as
                        ' after a success.
                        nCountLoop = 0
                        ' The warning text is refreshed on every eighth failed check: nCountLoop1
                        ' climbs from 0 to 7 over seven failures, and the eighth resets it.
                        If nCountLoop1 > 6 Then
                            nCountLoop1 = 0

                            Me.frmShowMsg.frmParent = Me
                            Dim sMsg As String = "Không tìm thấy thông tin đăng ký !" & Chr(13) & "Kiểm tra lại đường truyền mạng LAN hay Hardware key !" & Chr(13) & "(Chương trình sẽ tắt sau 15 phút nếu ko tìm thấy thông tin đăng ký)!"
                            ' For any language but Vietnamese, the three lines come from clsLang,
                            ' joined by carriage returns as above.
                            If m_Lang <> 1 Then
                                sMsg = clsLang.getLang(m_Lang, 704) & Chr(13) & clsLang.getLang(m_Lang, 705) & Chr(13) & clsLang.getLang(m_Lang, 1377)
                            End If
                            Me.frmShowMsg.lbMsg.Text = sMsg
                            ' The window and the Hardkey panel are shown only once until a success
                            ' sets isMsg back to True; later passes just update the label.
                            If isMsg Then
                                Me.frmShowMsg.Show()
                                isMsg = False
                                UltraStatusBar1.Panels("Hardkey").Visible = True
                                UltraStatusBar1.Panels("Hardkey").Appearance.Image = My.Resources.thoatct
                                UltraStatusBar1.Panels("Hardkey").Text = "Disconnet"

                            End If
                        Else
                            nCountLoop1 += 1
                        End If
                    End If
                End If
            End If
        Else
            If (Not m_fDemo AndAlso m_nCheckKey = 0) Then
                ' Here nCountLoop is set back to 1 after each check, so CheckAppServer() runs on
                ' every 31st tick.
                If nCountLoop > 30 Then
                    If CheckAppServer() = False Then
                        ' A success sets nCountDis to 1, and it is tested before it grows, so the
                        ' sixth failed check in a row after a success closes the form.
                        If Me.nCountDis > 5 Then
                            Me.Timer1.Stop()
                            MsgBox("Phần mềm chưa được đăng ký!", MsgBoxStyle.Critical)
                            fAskClose = False
                            Me.Close()
                        Else
                            nCountDis += 1
                        End If
                    Else
                        Me.nCountDis = 1
                    End If
                    nCountLoop = 1
                Else
                    nCountLoop += 1

                End If
            End If
        End If
        ' The usage-time check runs on every 61st tick: the counter takes 60 ticks to reach 60,
        ' and the next tick resets it and checks.
        If nCountTime < 60 Then
            nCountTime += 1
        Else
            nCountTime = 0
            ' When KiemTraThoigiansudung returns False for the logged-in user, Timer1 is stopped
            ' so no further tick runs, and the whole application exits.
            If Not KiemTraThoigiansudung(m_UIDLogin) Then
                fAskClose = False
                Me.Timer1.Stop()
                System.Windows.Forms.Application.Exit()

            End If
        End If


    End Sub

    Private Sub ClientKey_AfterReceive(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClientKey.AfterReceive
        ' Only stores the reply; Timer1_Tick compares it with "keybms" on a later tick, when it
        ' sends.
        sKeyRecev = ClientKey.Message

    End Sub

    Private Sub bntHD_Activate(ByVal sender As Object, ByVal e As EventArgs) Handles bntHD.Activate
        ShowList("Hoadon", "Hóa đơn")
        ' The group key "Hoadon" must exist in uExplorerBar; its text, upper-cased, becomes the
        ' collapsed navigation pane caption.
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("Hoadon").Text.ToUpper
    End Sub

#End Region

#End Region


End Class
