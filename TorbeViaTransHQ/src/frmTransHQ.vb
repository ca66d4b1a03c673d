''' <summary>
''' Lets the user choose which kinds of data to upload or download through the shared clUpload
''' object, and runs the chosen transfers. On load, each row of tbDatadiff can pre-check a box by
''' comparing its c and cMY columns. The commit button then walks the boxes in a fixed order and
''' calls the matching ClsUpload method for each checked one. A box is unchecked when its call
''' returns True. A caller opens the form with ShowHopThoai and gets back whether a commit has
''' completed. The select-all box copies its state to every checkbox directly inside grpMain.
''' </summary>
Public Class frmTransHQ
    ''' <summary>
    ''' Set to True only after a commit click finishes, and nothing in this class sets it back to
    ''' False, so a later ShowHopThoai on the same instance still returns True once any earlier
    ''' commit has completed.
    ''' </summary>
    Private isOk As Boolean = False
    ''' <summary>
    ''' ShowDialog blocks until the form closes, whether by the close button, by a commit with chAll
    ''' checked, or by the window's own close box; a form closed without a completed commit returns
    ''' the initial False.
    ''' </summary>
    Public Function ShowHopThoai() As Boolean
        Me.ShowDialog()
        Return isOk
    End Function
    ''' <summary>
    ''' Turns the rows of tbDatadiff into pre-checked boxes so the user starts with a suggested
    ''' selection; it only ever sets boxes to True and never clears any.
    ''' </summary>
    Private Sub frmTransHQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The ClsUpload instance is built from ModMain's m_SRV, m_UID, m_PWD and m_DB only when
        ' clUpload is still Nothing, so an existing instance is reused across openings of the
        ' form.
        If clUpload Is Nothing Then clUpload = New ClsUpload(ModMain.m_SRV, ModMain.m_UID, ModMain.m_PWD, ModMain.m_DB)
        ' tbDatadiff is set to Nothing after a completed commit, so reopening the form then starts
        ' with nothing pre-checked.
        If tbDatadiff IsNot Nothing Then
            ' Each row names one item in sFun, and sFun values not listed below are ignored; two
            ' rows with the same reference-data sFun can check both its up and down boxes, because
            ' nothing here unchecks a box.
            For Each _d As DataRow In tbDatadiff.Rows
                Dim _sFun As String = CStr(_d("sFun"))
                Select Case _sFun
                    ' Document kinds are upload-only: the box is checked only when c is less than
                    ' cMY. For example c=3, cMY=5 checks chUpPhieuxuat, while c=5, cMY=5 or c=7,
                    ' cMY=5 leaves it as it was.
                    Case "banhang" ' Hóa đơn bán hàng
                        If (_d("c") < _d("cMY")) Then chUpPhieuxuat.Checked = True

                    Case "xuatkhac"
                        If (_d("c") < _d("cMY")) Then chUpPhieuxuatkhac.Checked = True

                    Case "nhapkhac"
                        If (_d("c") < _d("cMY")) Then chUpPhieunhapkhac.Checked = True

                    ' Reference-data kinds always check exactly one box: c greater than cMY checks
                    ' the download box, otherwise the upload box. Equal values such as c=4, cMY=4
                    ' therefore fall to upload.
                    Case "nhomkhachhang"
                        If (_d("c") > _d("cMY")) Then chDownNhomKH.Checked = True Else chUpNhomKH.Checked = True

                    Case "khachhang"
                        If (_d("c") > _d("cMY")) Then chDownKhachHang.Checked = True Else chUpKhachHang.Checked = True

                    Case "tiente"
                        If (_d("c") > _d("cMY")) Then chDownTienTe.Checked = True Else chUpTienTe.Checked = True

                    Case "taikhoan"
                        If (_d("c") > _d("cMY")) Then chDownTaiKhoan.Checked = True Else chUpTaiKhoan.Checked = True

                    Case "kyhanthanhtoan"
                        If (_d("c") > _d("cMY")) Then chDownKyHanThanhToan.Checked = True Else chUpKyhanThanhToan.Checked = True

                    Case "phuongthucxuat"
                        If (_d("c") > _d("cMY")) Then chDownPhuongthucxuat.Checked = True Else chUpPhuongthucXuat.Checked = True


                    Case "phuongthucnhap"
                        If (_d("c") > _d("cMY")) Then chDownPhuongthucnhap.Checked = True Else chUpPhuongthucnhap.Checked = True

                    Case "phuongthucthu"
                        If (_d("c") > _d("cMY")) Then chDownPhuongthucthu.Checked = True Else chUpPhuongthucthu.Checked = True

                    Case "phuongthucchi"
                        If (_d("c") > _d("cMY")) Then chDownPhuongthucchi.Checked = True Else chUpPhuongthucchi.Checked = True

                    Case "quocgia"
                        If (_d("c") > _d("cMY")) Then chDownQG.Checked = True Else chUpQG.Checked = True

                    Case "tinhthanh"
                        If (_d("c") > _d("cMY")) Then chDownTinhThanh.Checked = True Else chUpTinhThanh.Checked = True

                    Case "quanhuyen"
                        If (_d("c") > _d("cMY")) Then chDownQuanHuyen.Checked = True Else chUpQuanHuyen.Checked = True

                    Case "phieuthu"
                        If (_d("c") < _d("cMY")) Then ChUpPhieuthu.Checked = True

                    Case "phieuchi"
                        If (_d("c") < _d("cMY")) Then chUpPhieuchi.Checked = True

                    Case "nhaphangtra"
                        If (_d("c") < _d("cMY")) Then chUpNhaphangtra.Checked = True

                    Case "xuattrahang"
                        If (_d("c") < _d("cMY")) Then chUpXuatTraHang.Checked = True

                    Case "nganhhang"
                        If (_d("c") > _d("cMY")) Then chDownNganhHang.Checked = True Else chUpNganhHang.Checked = True

                    Case "nhomhang"
                        If (_d("c") > _d("cMY")) Then chDownNhomHang.Checked = True Else chUpNhomHang.Checked = True


                    Case "hanghoa"
                        If (_d("c") > _d("cMY")) Then chDownHanghoa.Checked = True Else chUpHangHoa.Checked = True

                    Case "nhanvien"
                        If (_d("c") > _d("cMY")) Then chDownNhanvien.Checked = True Else chUpNhanvien.Checked = True

                    Case "phieunhap"
                        If (_d("c") < _d("cMY")) Then chUpPhieunhap.Checked = True

                    Case "baogia"
                        If (_d("c") < _d("cMY")) Then chUpBaoGia.Checked = True

                    Case "dathangxuat"
                        If (_d("c") < _d("cMY")) Then chUpDatHangXuat.Checked = True

                    Case "dathangnhap"
                        If (_d("c") < _d("cMY")) Then chUpDatHangNhap.Checked = True

                    Case "luanchuyentien"
                        If (_d("c") < _d("cMY")) Then chUpLuanChuyenTien.Checked = True
                End Select
            Next

        End If

    End Sub


    ''' <summary>
    ''' Runs the selected transfers, reports completion and decides whether the form stays open.
    ''' </summary>
    Private Sub bntSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCommit.Click
        Me.Cursor = Cursors.WaitCursor
        ' The transfers run on the UI thread, so the form does not respond until synchronizeData
        ' returns; the wait cursor is the only feedback meanwhile.
        Dim _isOk As Boolean = synchronizeData()
        ' synchronizeData's only return is True, so this branch runs after every pass that does
        ' not throw, even when some items showed a failure message. Clearing tbDatadiff stops the
        ' old rows from pre-checking boxes on a later Load.
        If _isOk = True Then MsgBox("Thực hiện xong !", MsgBoxStyle.Information) : isOk = True : tbDatadiff = Nothing
        Me.Cursor = Cursors.Default
        ' With chAll unchecked the form stays open, and the items that failed stay checked, so
        ' pressing commit again retries just those.
        If chAll.Checked = True Then Me.Close()

    End Sub

    ''' <summary>
    ''' Visits each box in a fixed order: payment methods, currency, accounts, terms, places,
    ''' product categories, products, employees, customer groups, customers, opening balances, then
    ''' documents. A checked box calls its ClsUpload method. True unchecks the box; False shows a
    ''' warning and leaves it checked. No failure stops the later items.
    ''' </summary>
    Private Function synchronizeData() As Boolean
        If chUpPhuongthucthu.Checked = True Then
            If clUpload.UploadOtherInCome("") = False Then MsgBox("Upload phương thức thu khác không thành công !", MsgBoxStyle.Exclamation) Else chUpPhuongthucthu.Checked = False
        End If
        If chDownPhuongthucthu.Checked = True Then
            If clUpload.DowloadOtherInCome("") = False Then MsgBox("Download phương thức thu khác không thành công !", MsgBoxStyle.Exclamation) Else chDownPhuongthucthu.Checked = False
        End If
        If chUpPhuongthucchi.Checked = True Then
            If clUpload.UploadOtherOutCome("") = False Then MsgBox("Upload phương thức chi khác không thành công !", MsgBoxStyle.Exclamation) Else chUpPhuongthucchi.Checked = False
        End If

        If chDownPhuongthucchi.Checked = True Then
            If clUpload.DowloadOtherOutCome("") = False Then MsgBox("Download phương thức chi khác không thành công !", MsgBoxStyle.Exclamation) Else chDownPhuongthucchi.Checked = False
        End If

        If chUpPhuongthucnhap.Checked = True Then
            If clUpload.UploadPaymentImport("") = False Then MsgBox("Upload phương thức nhập khác không thành công !", MsgBoxStyle.Exclamation) Else chUpPhuongthucnhap.Checked = False
        End If

        If chDownPhuongthucnhap.Checked = True Then
            If clUpload.DowloadPaymentImport("") = False Then MsgBox("Download phương thức nhập khác không thành công !", MsgBoxStyle.Exclamation) Else chDownPhuongthucnhap.Checked = False
        End If

        If chUpPhuongthucXuat.Checked = True Then
            If clUpload.UploadPaymentOrder("") = False Then MsgBox("Upload phương thức xuất khác không thành công !", MsgBoxStyle.Exclamation) Else chUpPhuongthucXuat.Checked = False
        End If

        If chDownPhuongthucxuat.Checked = True Then
            If clUpload.DowloadPaymentOrder("") = False Then MsgBox("Download phương thức xuất khác không thành công !", MsgBoxStyle.Exclamation) Else chDownPhuongthucxuat.Checked = False
        End If

        If chUpTienTe.Checked = True Then
            If clUpload.UploadCurrency("") = False Then MsgBox("Upload tiền tệ không thành công !", MsgBoxStyle.Exclamation) Else chUpTienTe.Checked = False
        End If

        If chDownTienTe.Checked = True Then
            If clUpload.DowloadCurrency("") = False Then MsgBox("Download tiền tệ không thành công !", MsgBoxStyle.Exclamation) Else chDownTienTe.Checked = False
        End If

        If chUpTaiKhoan.Checked = True Then
            If clUpload.UploadBank("") = False Then MsgBox("Upload tài khoản không thành công !", MsgBoxStyle.Exclamation) Else chUpTaiKhoan.Checked = False
        End If

        If chDownTaiKhoan.Checked = True Then
            If clUpload.DowloadBank("") = False Then MsgBox("Download tài khoản không thành công !", MsgBoxStyle.Exclamation) Else chDownTaiKhoan.Checked = False
        End If

        If chUpKyhanThanhToan.Checked = True Then
            If clUpload.UploadPaymentTerm("") = False Then MsgBox("Upload kỳ hạn thanh toán không thành công !", MsgBoxStyle.Exclamation) Else chUpKyhanThanhToan.Checked = False
        End If
        If chDownKyHanThanhToan.Checked = True Then
            If clUpload.DowloadPaymentTerm("") = False Then MsgBox("Download kỳ hạn thanh toán không thành công !", MsgBoxStyle.Exclamation) Else chDownKyHanThanhToan.Checked = False
        End If

        If chUpQG.Checked = True Then
            If clUpload.UploadNationalities("") = False Then MsgBox("Upload Quốc gia không thành công !", MsgBoxStyle.Exclamation) Else chUpQG.Checked = False
        End If

        If chDownQG.Checked = True Then
            ' Downloads of countries, provinces and districts all go through DowloadDiaDanh,
            ' chosen by a ClsUpload.DiaDanh value, while their uploads each use a separate method.
            If clUpload.DowloadDiaDanh(ClsUpload.DiaDanh.QuocGia) = False Then MsgBox("Download Quốc gia không thành công !", MsgBoxStyle.Exclamation) Else chDownQG.Checked = False
        End If

        If chUpTinhThanh.Checked = True Then
            If clUpload.UploadProvinces("") = False Then MsgBox("Upload Tỉnh thành không thành công !", MsgBoxStyle.Exclamation) Else chUpTinhThanh.Checked = False
        End If
        If chDownTinhThanh.Checked = True Then
            If clUpload.DowloadDiaDanh(ClsUpload.DiaDanh.TinhThanh) = False Then MsgBox("Download Tỉnh thành không thành công !", MsgBoxStyle.Exclamation) Else chDownTinhThanh.Checked = False
        End If

        If chUpQuanHuyen.Checked = True Then
            If clUpload.UploadDistrict("") = False Then MsgBox("Upload Quận-Huyện không thành công !", MsgBoxStyle.Exclamation) Else chUpQuanHuyen.Checked = False
        End If

        If chDownQuanHuyen.Checked = True Then
            If clUpload.DowloadDiaDanh(ClsUpload.DiaDanh.QuanHuyen) = False Then MsgBox("Download Quận-Huyện không thành công !", MsgBoxStyle.Exclamation) Else chDownQuanHuyen.Checked = False
        End If


        If chUpNganhHang.Checked = True Then
            If clUpload.UpLoadBranchProduct("") = False Then MsgBox("Upload ngành hàng không thành công !", MsgBoxStyle.Exclamation) Else chUpNganhHang.Checked = False
        End If

        ' _msgdown is handed to the category download and checked afterwards. Any text left in it
        ' is shown as a critical message headed by the category title, whether the download
        ' returned True or False.
        Dim _msgdown As String = ""
        If chDownNganhHang.Checked = True Then
            If clUpload.DownLoadBranchProduct(_msgdown, "") = False Then MsgBox("Download ngành hàng không thành công !", MsgBoxStyle.Exclamation) Else chDownNganhHang.Checked = False
            If _msgdown <> "" Then _msgdown = "Các ngành hàng :" & vbNewLine & _msgdown : MsgBox(_msgdown, MsgBoxStyle.Critical)
        End If

        If chUpNhomHang.Checked = True Then
            If clUpload.UpLoadGroupProduct("") = False Then MsgBox("Upload nhóm hàng không thành công !", MsgBoxStyle.Exclamation) Else chUpNhomHang.Checked = False
        End If
        If chDownNhomHang.Checked = True Then
            _msgdown = ""
            If clUpload.DownLoadGroupProduct(_msgdown, "") = False Then MsgBox("Download nhóm hàng không thành công !", MsgBoxStyle.Exclamation) Else chDownNhomHang.Checked = False
            If _msgdown <> "" Then _msgdown = "Các nhóm hàng :" & vbNewLine & _msgdown : MsgBox(_msgdown, MsgBoxStyle.Critical)

        End If
        If chUpHangHoa.Checked = True Then
            ' Product and customer uploads and every document upload below pass
            ' ClsUpload.CaseSend.NoneSend as the first argument.
            If clUpload.UploadProduct(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload hàng hóa không thành công !", MsgBoxStyle.Exclamation) Else chUpHangHoa.Checked = False
        End If
        If chDownHanghoa.Checked = True Then
            If clUpload.DownloadProduct("") = False Then MsgBox("Download hàng hóa không thành công !", MsgBoxStyle.Exclamation) Else chDownHanghoa.Checked = False
        End If
        If chUpNhanvien.Checked = True Then
            If clUpload.UploadEmployee("") = False Then MsgBox("Upload nhân viên không thành công !", MsgBoxStyle.Exclamation) Else chUpNhanvien.Checked = False
        End If
        If chDownNhanvien.Checked = True Then
            If clUpload.DowloadEmployee("") = False Then MsgBox("Download nhân viên không thành công !", MsgBoxStyle.Exclamation) Else chDownNhanvien.Checked = False
        End If
        If chUpNhomKH.Checked = True Then
            If clUpload.UploadGroupObject("") = False Then MsgBox("Upload nhóm khách hàng không thành công !", MsgBoxStyle.Exclamation) Else chUpNhomKH.Checked = False
        End If
        If chDownNhomKH.Checked = True Then
            If clUpload.DownLoadGroupObject("") = False Then MsgBox("Download nhóm khách hàng không thành công !", MsgBoxStyle.Exclamation) Else chDownNhomKH.Checked = False
        End If

        If chUpKhachHang.Checked = True Then
            If clUpload.UploadObject(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload khách hàng-NCC không thành công !", MsgBoxStyle.Exclamation) Else chUpKhachHang.Checked = False
        End If
        If chDownKhachHang.Checked = True Then
            If clUpload.DownLoadObject("") = False Then MsgBox("Download khách hàng-NCC không thành công !", MsgBoxStyle.Exclamation) Else chDownKhachHang.Checked = False
        End If
        ' No tbDatadiff row maps to chBeginPro or chBeginDebt, so these run only when checked by
        ' hand or through chAll. Their failure messages use the default MsgBox style rather than
        ' Exclamation.
        If chBeginPro.Checked Then
            If clUpload.UploadBeginProduct() = False Then MsgBox("Upload Hàng hóa đầu kỳ không thành công!") Else chBeginPro.Checked = False
        End If
        If chBeginDebt.Checked Then
            If clUpload.UploadBeginObjectDebt() = False Then MsgBox("Upload Công nợ đầu kỳ không thành công!") Else chBeginDebt.Checked = False
        End If
        ' Document uploads come last in each pass, after all reference data and opening balances
        ' that were checked.
        If chUpPhieuxuat.Checked = True Then
            If clUpload.UploadOrder(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu xuất không thành công !", MsgBoxStyle.Exclamation) Else chUpPhieuxuat.Checked = False
        End If
        If chUpPhieunhap.Checked = True Then
            If clUpload.UploadImport(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu nhập không thành công !", MsgBoxStyle.Exclamation) Else chUpPhieunhap.Checked = False
        End If
        If chUpPhieuxuatkhac.Checked = True Then
            If clUpload.UploadOrderOther(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu xuất khác không thành công !", MsgBoxStyle.Exclamation) Else chUpPhieuxuatkhac.Checked = False
        End If
        If chUpPhieunhapkhac.Checked = True Then
            If clUpload.UploadOtherImport(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu nhập khác không thành công !", MsgBoxStyle.Exclamation) Else chUpPhieunhapkhac.Checked = False
        End If
        If ChUpPhieuthu.Checked = True Then
            ' Income, outcome and money-transfer uploads take an empty string and True, unlike the
            ' other document uploads, which take a CaseSend value first.
            If clUpload.UploadIncome("", True) = False Then MsgBox("Upload phiếu thu không thành công !", MsgBoxStyle.Exclamation) Else ChUpPhieuthu.Checked = False
        End If
        If chUpPhieuchi.Checked = True Then
            If clUpload.UploadOutcome("", True) = False Then MsgBox("Upload phiếu chi không thành công !", MsgBoxStyle.Exclamation) Else chUpPhieuchi.Checked = False
        End If

        If chUpNhaphangtra.Checked = True Then
            If clUpload.UploadImportReturn(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu nhập hàng trả không thành công !", MsgBoxStyle.Exclamation) Else chUpNhaphangtra.Checked = False
        End If
        If chUpXuatTraHang.Checked = True Then
            If clUpload.UploadOrderReturn(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu xuất hàng trả không thành công !", MsgBoxStyle.Exclamation) Else chUpXuatTraHang.Checked = False
        End If
        If chUpBaoGia.Checked = True Then
            If clUpload.UploadQuote(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu báo giá không thành công !", MsgBoxStyle.Exclamation) Else chUpBaoGia.Checked = False
        End If
        If chUpDatHangXuat.Checked = True Then
            If clUpload.UploadPurchaseOrder(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu đặt hàng xuất không thành công !", MsgBoxStyle.Exclamation) Else chUpDatHangXuat.Checked = False
        End If
        If chUpDatHangNhap.Checked = True Then
            If clUpload.UploadPurchaseImport(ClsUpload.CaseSend.NoneSend, "") = False Then MsgBox("Upload phiếu đặt hàng nhập không thành công !", MsgBoxStyle.Exclamation) Else chUpDatHangNhap.Checked = False
        End If
        If chUpLuanChuyenTien.Checked = True Then
            If clUpload.UploadTransCur("", True) = False Then MsgBox("Upload phiếu luân chuyển tiền không thành công !", MsgBoxStyle.Exclamation) Else chUpLuanChuyenTien.Checked = False
        End If
        ' Reached whatever each item returned, so a caller cannot tell failures from this value;
        ' only the boxes still checked show which items failed.
        Return True
    End Function

    ''' <summary>
    ''' Closing here leaves isOk as it is, so ShowHopThoai returns False unless an earlier commit in
    ''' this instance completed.
    ''' </summary>
    Private Sub bntClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies chAll's state to each CheckBox directly in grpMain.Controls; boxes in nested
    ''' containers or outside grpMain are not touched. Checking chAll after a partial commit
    ''' re-checks items that already succeeded, and unchecking it clears the boxes Load pre-checked.
    ''' </summary>
    Private Sub chAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        Dim myControls As Object
        ' Each entry is typed as Object, so the TypeOf test must pass before the cast to CheckBox.
        For Each myControls In Me.grpMain.Controls
            If TypeOf myControls Is CheckBox Then
                CType(myControls, CheckBox).Checked = chAll.Checked
            End If
        Next

    End Sub


End Class
