' Runs the main form's keyboard shortcuts, a polling loop that shows the number of purchase orders
' to alert on in the "donhang" status-bar panel, a date-ranged reprice of transfer slips, and
' permission-based hiding of navigation buttons and menus. AlertPurchaseOrder runs until
' fRunPurchaseOrder turns false and calls CountPurchaseOrder about every ten seconds.
' CountPurchaseOrder fills and shows the panel, and a click on that panel opens or focuses the
' purchase order form. HideFuntion reads getPermitFuncHide per function id and mirrors each
' button's visibility onto its toolbar menu.
Imports System.Windows.Forms
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.IO
Imports System.Data
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
        End If
        If e.KeyCode = Keys.F12 Then
            ' F12 flips both the search flag and the reset tool, but the layout tool is set
            ' visible on every press and is never hidden again here.
            f_HideSearch = Not f_HideSearch
            Me.tbManager.Tools("bntResetAllIdentiy").SharedProps.Visible = Not (Me.tbManager.Tools("bntResetAllIdentiy").SharedProps.Visible)
            Me.tbManager.Tools("bntFormatLayoutWeb").SharedProps.Visible = True
        End If
        If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.L Then
            ' The language-format form takes arrays of controls, so each control is wrapped in a
            ' one-element array.
            Dim tbs(0) As UltraToolbarsManager

            tbs(0) = Me.tbManager
            Dim explorerB(0) As UltraExplorerBar
            explorerB(0) = Me.uExplorerBar
            Dim status(0) As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
            status(0) = Me.UltraStatusBar1
            Dim fLF As New FrmFormatLangForm(Nothing, Nothing, tbs, explorerB, status, Nothing, Me, New TD.SandBar.ToolBar() {Me.ToolBar1})
            fLF.ShowDialog()
        End If
        If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.R Then
            If m_LoginSystem = False Then
                Using frmC As New FrmPWDSystem
                    frmC.ShowDialog()
                End Using
            End If
            ' This check is a separate If, not an Else, so a successful login in the password
            ' dialog above opens the report form on the same keypress.
            If m_LoginSystem = True Then
                Dim frmC As New frmModifyReport
                frmC.ShowDialog()
            End If
        End If


    End Sub

#Region "Method AlertOrderPurcase"



    Public Sub AlertPurchaseOrder()
        Try
            ' Starting at 10 makes the first pass count at once. After that, i runs 1 to 10, so
            ' counting repeats every tenth one-second pass, about every ten seconds.
            Dim i As Integer = 10
            While (fRunPurchaseOrder)
                If i > 9 Then
                    i = 1
                    CountPurchaseOrder()
                Else
                    i = i + 1
                End If
                ' Sleep blocks the calling thread, so fRunPurchaseOrder is seen as false at most
                ' about a second after it changes.
                System.Threading.Thread.Sleep(1000)
            End While
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub
    Public Sub CountPurchaseOrder()
        Try
            ' The panel is updated only when purchase alerts are enabled and the user has read
            ' permission on function 29. Otherwise it keeps its last state, and any exception also
            ' leaves it unchanged.
            If mbc.AlertPurchase = True Then
                If getPermitFunc(m_UIDLogin, 29).R = True Then
                    Dim obj As New BLL.BPurchaseOrder
                    Dim count As Integer = obj.CountAlert()
                    If count > 0 Then
                        Me.UltraStatusBar1.Panels("donhang").Text = "Có " & count.ToString & " đơn hàng..."
                        Me.UltraStatusBar1.Panels("donhang").Visible = True
                    Else
                        Me.UltraStatusBar1.Panels("donhang").Text = ""
                        Me.UltraStatusBar1.Panels("donhang").Visible = False
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Repair Store"
    ' Sua kho chuyen

    Private Function RepairTransStore() As Boolean
        Call ShowHideLoading("Vui lòng đợi chương trình đang thực hiện...")
        bTran = New BTrans
        Dim IsAll = False
        Dim dtFrom As Date = Now
        Dim dtTo As Date = Now

        Dim frm As New frmSelectDate
        ' Cancelling the date dialog returns False before any data is read.
        If frm.showForm = True Then
            IsAll = frm.chAll.Checked
            dtFrom = frm.dtFrom.Value
            dtTo = frm.dtTo.Value
            frm.Close()
        Else
            Return False
        End If

        ' With IsAll checked, the date range is still passed, and getListRepair decides how to use
        ' it.
        Dim dttRepair As System.Data.DataTable = bTran.getListRepair(IsAll, dtFrom, dtTo)
        If dttRepair Is Nothing OrElse dttRepair.Rows.Count = 0 Then
            ShowMsg("Không có dữ liệu", m_MsgCaption)
            Return False
        End If
        Dim colAll = 0
        For Each rowData As DataRow In dttRepair.Rows
            Dim tran = bTran.getInfo(rowData("s_ID"))

            Dim dtt As System.Data.DataTable = New System.Data.DataTable
            dtt.Columns.Add("NumberID")
            dtt.Columns.Add("Product_ID")
            dtt.Columns.Add("Qty", GetType(Double))
            dtt.Columns.Add("Price", GetType(Double))
            For indexDT = 0 To tran.arrDetail.Count - 1
                ' Every detail line gets a fresh GUID and is reset to its original unit before
                ' repricing.
                tran.arrDetail(indexDT).s_ID = Guid.NewGuid.ToString
                tran.arrDetail(indexDT).s_UnitID = tran.arrDetail(indexDT).OriginUnit
                ' kiem tra
                Dim priceBefore = bTran.getProductPriceAtMove(dtt, tran.s_ID, tran.s_StoreSource, tran.arrDetail(indexDT).s_Product_ID, tran.arrDetail(indexDT).f_Exchange * tran.arrDetail(indexDT).f_Quantity, tran.dt_DayMonth)
                ' The lookup is asked for the quantity in base units, and the result is scaled
                ' back by the exchange rate. With exchange 12, quantity 2 and a base price of 5,
                ' the lookup uses 24 units and the line price becomes 60.
                tran.arrDetail(indexDT).m_Price = tran.arrDetail(indexDT).f_Exchange * priceBefore

                ' Rows of dtt that still have an empty Product_ID after this detail's lookup are
                ' tagged with the detail's new s_ID. Because the tagging runs inside the loop,
                ' rows are tied to the detail whose lookup came just before.
                Dim rowsNoProduct() As DataRow = dtt.Select("Product_ID=''")
                For Each rowB As DataRow In rowsNoProduct
                    rowB("Product_ID") = tran.arrDetail(indexDT).s_ID
                Next
            Next
            ' The first failed save stops the run. If three slips were saved and the fourth fails,
            ' "Update error" is shown, then a count of 3, and the function returns False.
            If bTran.UPDATEDB(tran, dtt) = False Then
                ShowMsg("Update error", m_MsgCaption)
                If colAll <> 0 Then
                    ShowMsgInfo("Có (" & colAll.ToString() & ") phiếu được cập nhật!", m_MsgCaption)
                End If
                Return False
            Else
                colAll += 1
            End If
        Next
        ShowMsgInfo("Có (" & colAll.ToString() & ") phiếu được cập nhật!", m_MsgCaption)
        Return True
    End Function


#End Region

    Private Sub UltraStatusBar1_PanelClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinStatusBar.PanelClickEventArgs) Handles UltraStatusBar1.PanelClick
        Dim namePanel As String = e.Panel.Key
        If namePanel = "donhang" Then

            ' Opening the form needs Add permission on function 29, while showing the count needs
            ' only read permission.
            If CheckSecurity(29, Add) = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            ' An already open purchase order form is brought to the front instead of opening a
            ' second one.
            Dim frmF As Form = CheckExistFormShow("FrmPurchaseOrder")
            If frmF Is Nothing = False Then
                frmF.BringToFront()
            Else
                frmF = New FrmPurchaseOrder
                ShowForm(frmF)
            End If
        End If
    End Sub


#Region "Ham an quyenM"

    Public Sub HideFuntion()
        Me.bntSCBH.Visible = getPermitFuncHide(160).R
        Me.btnDanhMuc.Visible = getPermitFuncHide(1).R
        Me.tbManager.Tools("mnuList").SharedProps.Visible = Me.btnDanhMuc.Visible
        Me.btnKhoHang.Visible = getPermitFuncHide(39).R
        Me.tbManager.Tools("mnuStore").SharedProps.Visible = Me.btnKhoHang.Visible
        Me.btnMuaHang.Visible = getPermitFuncHide(3).R
        Me.tbManager.Tools("mnuImport").SharedProps.Visible = Me.btnMuaHang.Visible
        Me.btnBanHang.Visible = getPermitFuncHide(4).R
        Me.tbManager.Tools("mnuOrder").SharedProps.Visible = Me.btnBanHang.Visible
        Me.btnTienTe.Visible = getPermitFuncHide(5).R
        Me.tbManager.Tools("mnuMoney").SharedProps.Visible = Me.btnTienTe.Visible
        Me.bntTheThanhvien.Visible = getPermitFuncHide(125).R
        ' When m_IsBillVAT is false, the invoice button keeps whatever visibility it already had.
        If m_IsBillVAT Then Me.bntHD.Visible = getPermitFuncHide(101).R
        Me.btnNhanVien.Visible = getPermitFuncHide(62).R
        Me.tbManager.Tools("mnuEmployee").SharedProps.Visible = Me.btnNhanVien.Visible
        Me.btnBaoCao.Visible = getPermitFuncHide(6).R
        Me.tbManager.Tools("mnuReport").SharedProps.Visible = Me.btnBaoCao.Visible
        Me.btnHeThong.Visible = getPermitFuncHide(7).R
        Me.tbManager.Tools("Main").SharedProps.Visible = Me.btnHeThong.Visible
        ' Every item of every explorer-bar group goes through HideItem.
        For i As Integer = 0 To Me.uExplorerBar.Groups.Count - 1
            For Each item As UltraExplorerBarItem In uExplorerBar.Groups(i).Items
                Me.HideItem(item)
            Next
        Next
        HideItemToolbar()
        If File.Exists("DefaultOptDebt_CreateOrder.txt") = True Then
            Dim tx As String = File.ReadAllText("DefaultOptDebt_CreateOrder.txt")
            ' The file text must match "true", "1" or "yes" exactly, so different casing, spaces
            ' or a trailing newline do not match. The login tool is only ever shown here, never
            ' hidden.
            If tx = "true" OrElse tx = "1" OrElse tx = "yes" Then
                Me.tbManager.Tools("btnLogin").SharedProps.Visible = True
            End If
        End If
    End Sub
#End Region

End Class
