' Handlers and helpers for a product stock form. They open a new document form (purchase import,
' import, quote, purchase order, order or transfer), fill it from the rows of Grid, then show it
' modally. The link labels switch the store and group combos between code and name display.
' LoadStore fills the store combo and picks a default. GridDetail_InitializeLayout lays out the
' per-store quantity and value columns from the shared tbStore table, which Button3 replaces from
' a store selection dialog before triggering Button1.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win

Partial Public Class FrmProductInstock
    Inherits System.Windows.Forms.Form

#Region "Variable"


#End Region


#Region "Toolbartrip"
    ''' <summary>
    ''' Saves the active row's index before LoadProduct rebinds the grid, then reactivates the row
    ''' at the same position. Example: active row 5 and a reload returning 3 rows gives 5 &lt; 3
    ''' False, so no row is activated. With no active row, i stays -1, the left operand is False and
    ''' nothing happens.
    ''' </summary>
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Dim i As Integer = -1
        If Not Grid.ActiveRow Is Nothing Then
            i = Grid.ActiveRow.Index
        End If

        LoadProduct()
        If Not i = -1 And i < Grid.Rows.Count Then
            Grid.Rows(i).Activated = True
        End If
    End Sub

    Private Sub T_UpdatePrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdatePrice.Click

        ' This check reads the R flag of the right, while the document buttons below read the A
        ' flag; a denial shows the message and opens nothing.
        Dim rightUse As MFuncRight = getPermitFunc(m_UIDLogin, M_Function.KeToan_CapNhatGia)
        If rightUse.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Return
        End If
        Dim f_UpdatePrice As New frmUpdatePrice
        f_UpdatePrice.ShowDialog()


    End Sub

    ''' <summary>
    ''' PageLoad runs before any AddProduct call so the form is ready to take lines, and SubTotal
    ''' runs after the last line is added, just before the modal ShowDialog.
    ''' </summary>
    Private Sub T_NewPurchaseImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewPurchaseImport.Click
        Dim frm As New FrmNewPurchaseImport
        frm.PageLoad()
        ' With zero or one selected row the active row is used, which need not be the selected
        ' one. With two or more selected, e.g. three, the loop adds all three.
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            ' Without an active row, or with one whose Index is -1, the handler returns and the
            ' loaded form is never shown.
            If row Is Nothing OrElse row.Index = -1 Then
                Return
            End If
            ' Requires the A flag of the right for this function; a denial returns before the form
            ' is shown.
            Dim rightNewPurchaseImport As MFuncRight = getPermitFunc(m_UIDLogin, Model.M_Function.NhapKho_NhapMua)
            If rightNewPurchaseImport.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If
            ' Only the s_ID cell is read from the grid row; the remaining arguments are the same
            ' fixed values used in the loop below, so both paths build identical lines.
            frm.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, 0, False, "", 0, 0, "", False)
        Else
            For Each row As UltraGridRow In Grid.Selected.Rows
                frm.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, 0, False, "", 0, 0, "", False)
            Next
        End If
        frm.SubTotal()
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow as the purchase import handler, but it uses FrmNewImports and its AddProduct
    ''' overload with one more trailing argument.
    ''' </summary>
    Private Sub T_NewImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewImport.Click
        Dim f As New FrmNewImports
        f.PageLoad()
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Return
            End If
            ' Checks the A flag of the right for this function before the single active row is
            ' added.
            Dim rightImports As MFuncRight = getPermitFunc(m_UIDLogin, Model.M_Function.NhapKho_Nhap)
            If rightImports.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If
            f.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, False, False, "", 0, 0, "", False, 0)
        Else
            For Each row As UltraGridRow In Grid.Selected.Rows
                f.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, False, False, "", 0, 0, "", False, 0)
            Next

        End If
        f.SubTotal()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same selection rule as the other document handlers, filling a FrmNewQuote through its own
    ''' AddProduct argument list.
    ''' </summary>
    Private Sub T_Quote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Quote.Click
        Dim f As New FrmNewQuote
        f.PageLoad()

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Return
            End If
            Dim rightQuote As MFuncRight = getPermitFunc(m_UIDLogin, Model.M_Function.BanHang_DatHang)
            If rightQuote.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If
            ' Takes the product key from the s_ID cell; every other argument is a constant shared
            ' with the multi-row loop.
            f.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, False, False, True, 0, 0, "", "", False, 0)

        Else

            For Each row As UltraGridRow In Grid.Selected.Rows
                f.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, False, False, True, 0, 0, "", "", False, 0)
            Next

        End If
        f.SubTotal()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same selection and right check as the other document handlers, filling a
    ''' FrmNewPurchaseOrder.
    ''' </summary>
    Private Sub T_NewPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewPurchaseOrder.Click
        Dim frm As New FrmNewPurchaseOrder
        frm.PageLoad()
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Return
            End If
            Dim rightNewPurchaseOrder As MFuncRight = getPermitFunc(m_UIDLogin, Model.M_Function.MuaHang_DatHang)
            If rightNewPurchaseOrder.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If
            frm.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, False, False, 0, 0, "", "", False, 0)
        Else
            For Each row As UltraGridRow In Grid.Selected.Rows
                frm.AddProduct(CStr(row.Cells("s_ID").Value), 1, -1, False, False, 0, 0, "", "", False, 0)
            Next
        End If
        frm.SubTotal()
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Like the other document handlers, except that the s_ID value is followed by an empty string
    ''' argument and SubTotal is called with True.
    ''' </summary>
    Private Sub T_NewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewOrder.Click
        Dim f As New FrmNewOrder
        f.PageLoad()
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Return
            End If
            Dim rightNewOrder As MFuncRight = getPermitFunc(m_UIDLogin, Model.M_Function.BanHang_BanHang)
            If rightNewOrder.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If

            f.AddProduct(CStr(row.Cells("s_ID").Value), "", 1, -1, False, False, 0, 0, "", False, 0)
        Else

            For Each row As UltraGridRow In Grid.Selected.Rows
                f.AddProduct(CStr(row.Cells("s_ID").Value), "", 1, -1, False, False, 0, 0, "", False, 0)
            Next

        End If
        ' This is the only handler that passes an argument to SubTotal.
        f.SubTotal(True)
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' No PageLoad call is made here, and the whole UltraGridRow is passed to
    ''' AddProductFromListProduct, so that method reads whatever cells it needs itself.
    ''' </summary>
    Private Sub T_TranStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_TranStore.Click
        Dim ft As New FrmNewTransfer
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Return
            End If
            ' Checks the A flag of the right for this function; a denial returns before the
            ' transfer form is shown.
            Dim rightTransferStore As MFuncRight = getPermitFunc(m_UIDLogin, Model.M_Function.HangHoa_ChuyenKho)
            If rightTransferStore.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If

            ft.AddProductFromListProduct(row)
        Else
            For Each row As UltraGridRow In Grid.Selected.Rows
                ft.AddProductFromListProduct(row)
            Next


        End If
        ft.ShowDialog()
    End Sub
    ''' <summary>
    ''' Passes the form's Name, the grid and the current language to the grid format dialog, which
    ''' is shown modally.
    ''' </summary>
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f_Layout As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f_Layout.ShowDialog()
    End Sub

#End Region


#Region "Events"
    ''' <summary>
    ''' The link's current text is the only state. Clicking while it reads "Nhóm hàng" switches
    ''' cboGroup to show s_ProductGroup_ID; clicking again switches back to s_Name.
    ''' </summary>
    Private Sub LinkNhomHang_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomHang.LinkClicked
        If LinkNhomHang.Text = "Nhóm hàng" Then
            LinkNhomHang.Text = "Mã nhóm"
            cboGroup.DisplayMember = "s_ProductGroup_ID"
        Else
            LinkNhomHang.Text = "Nhóm hàng"
            cboGroup.DisplayMember = "s_Name"
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for cmbStore, between s_Store_ID and s_Name, driven only by the link text.
    ''' </summary>
    Private Sub LinkKhoHang_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkKhoHang.LinkClicked
        If LinkKhoHang.Text = "Kho hàng" Then
            LinkKhoHang.Text = "Mã kho"
            cmbStore.DisplayMember = "s_Store_ID"
        Else
            LinkKhoHang.Text = "Kho hàng"
            cmbStore.DisplayMember = "s_Name"
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the dialog changes nothing. On OK the color is saved to My.Settings first, the
    ''' swatch is then read back from settings, and FormatColorGrid repaints the grid with it.
    ''' </summary>
    Private Sub Pictonvuot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pictonvuot.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings.MaxColor = ColorDialog1.Color
            My.Settings.Save()
            Pictonvuot.BackColor = My.Settings.MaxColor
            FormatColorGrid()
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the MaxColor handler for MinColor: save, update the swatch, then recolor the grid.
    ''' </summary>
    Private Sub Pictonduoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pictonduoi.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings.MinColor = ColorDialog1.Color
            My.Settings.Save()
            Pictonduoi.BackColor = My.Settings.MinColor
            FormatColorGrid()
        End If
    End Sub


    ''' <summary>
    ''' Any change of the check box reloads the product list through LoadProduct.
    ''' </summary>
    Private Sub ChALL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadProduct()
    End Sub
#End Region


#Region "Function"
    ''' <summary>
    ''' Binds the stores from getListStoreForUser to cmbStore, with s_Name shown and s_ID as the
    ''' value, then chooses the starting store.
    ''' </summary>
    Private Sub LoadStore()
        Dim tlTmp As DataTable = getListStoreForUser()
        cmbStore.DisplayMember = "s_Name"
        cmbStore.ValueMember = "s_ID"
        ' The extra row with s_ID "0" is inserted at the top only when there are two or more
        ' stores. Example: 3 stores give 4 combo rows with m_SelectAll first; 1 store gives just
        ' that store.
        If Not tlTmp Is Nothing AndAlso tlTmp.Rows.Count > 1 Then
            Dim dr As DataRow = tlTmp.NewRow()
            dr.Item("s_Name") = m_SelectAll
            dr.Item("s_ID") = "0"
            dr.Item("s_Store_ID") = m_SelectAll
            tlTmp.Rows.InsertAt(dr, 0)
        End If
        cmbStore.DataSource = tlTmp
        '--------------------------------------
        'Select the Default Store
        '--------------------------------------
        If (m_StoreDefault = "") Then
            If cmbStore.Rows.Count > 0 Then
                cmbStore.Rows(0).Activated = True
            Else
                cmbStore.Value = Nothing
            End If
        Else
            ' Single quotes are doubled so the value fits inside the quoted DataTable.Select
            ' filter, e.g. A'1 becomes 's_ID=''A''1''' in effect s_ID='A''1'.
            If (tlTmp.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0) Then
                cmbStore.Value = m_StoreDefault
            Else
                ' A default store missing from the user's list falls back to the first row.
                If cmbStore.Rows.Count > 0 Then
                    cmbStore.Rows(0).Activated = True
                End If
            End If
        End If
        '--------------------------------------
        'END
        '--------------------------------------
    End Sub
#End Region


#Region "ButtonEvents"
    ''' <summary>
    ''' Exports the GridDetail grid to Excel, passing an empty second argument to ExportExcel.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ExportExcel(GridDetail, "")
    End Sub

#Region "GridDetailEvents"
    ''' <summary>
    ''' Lays out both GridDetail and GridExport, telling them apart by the sender's Name. The ides
    ''' counter assigns increasing header VisiblePosition values, so columns appear in the order
    ''' they are set up here: fixed columns, then per-store columns from tbStore, then the totals.
    ''' </summary>
    Private Sub GridDetail_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDetail.InitializeLayout, GridExport.InitializeLayout
        Dim gr As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim band As Integer = 0
        ' Column filters default to a Contains match, and clicking a header selects the column
        ' rather than sorting.
        e.Layout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        e.Layout.Override.HeaderClickAction = HeaderClickAction.Select
        ' Existing summaries, such as those AddSumMary adds, are cleared so each layout pass
        ' starts from none.
        e.Layout.Bands(band).Summaries.Clear()
        With e.Layout.Bands(band)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = UIElementBorderStyle.None
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy
        End With

        Dim ides As Integer = 0

        ' s_ID and GroupID stay in the data but are hidden.
        e.Layout.Bands(band).Columns("s_ID").Hidden = True
        e.Layout.Bands(band).Columns("GroupID").Hidden = True
        e.Layout.Bands(band).Columns("STT").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(band).Columns("STT").Format = "#,##0.####"
        e.Layout.Bands(band).Columns("STT").Width = 40
        e.Layout.Bands(band).Columns("STT").Header.Caption = TextMultiLang(m_Lang, "STT", 1580)
        e.Layout.Bands(band).Columns("STT").Header.VisiblePosition = ides
        ides += 1

        e.Layout.Bands(band).Columns("ProID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(band).Columns("ProID").Width = 80
        e.Layout.Bands(band).Columns("ProID").Header.Caption = TextMultiLang(m_Lang, "Mã hàng", 921)
        e.Layout.Bands(band).Columns("ProID").Header.VisiblePosition = ides
        ides += 1

        e.Layout.Bands(band).Columns("ProName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(band).Columns("ProName").Width = 150
        e.Layout.Bands(band).Columns("ProName").Header.Caption = TextMultiLang(m_Lang, "Tên hàng", 922)
        e.Layout.Bands(band).Columns("ProName").Header.VisiblePosition = ides
        ides += 1

        e.Layout.Bands(band).Columns("s_Unit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(band).Columns("s_Unit").Width = 40
        e.Layout.Bands(band).Columns("s_Unit").Header.Caption = TextMultiLang(m_Lang, "ĐVT", 678)
        ' ides is not advanced after s_Unit; the next step happens in the permission block or
        ' below. Trace: STT 0, ProID 1, ProName 2, s_Unit 3; with PhanquyenXemgiamua True,
        ' GiavonBQGQ gets 4 and the first store column 5, otherwise the first store column gets 4.
        e.Layout.Bands(band).Columns("s_Unit").Header.VisiblePosition = ides


        If PhanquyenXemgiamua() Then
            ides += 1
            e.Layout.Bands(band).Columns("GiavonBQGQ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(band).Columns("GiavonBQGQ").Format = "#,##0.####"
            e.Layout.Bands(band).Columns("GiavonBQGQ").Width = 80
            e.Layout.Bands(band).Columns("GiavonBQGQ").Header.Caption = TextMultiLang(m_Lang, "Giá vốn", 1581)
            e.Layout.Bands(band).Columns("GiavonBQGQ").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(band).Columns("GiavonBQGQ").Header.VisiblePosition = ides
        End If
        ides += 1
        Dim sSLCot As String = ""
        Dim sGTCot As String = ""
        ' Each store row in tbStore maps to two grid columns named s_ID plus "_Q" and s_ID plus
        ' "_T", so the bound data must carry both columns for every store listed there.
        If Not tbStore Is Nothing Then
            For Each row As DataRow In tbStore.Rows
                sSLCot = row("s_ID").ToString & "_Q"
                sGTCot = row("s_ID").ToString & "_T"
                ' GridDetail headers show the store code, a line break and a label, and the value
                ' column is shown only when PhanquyenXemgiamua is True. GridExport headers show
                ' the store name, and the value column is always hidden there.
                If gr.Name = "GridDetail" Then
                    e.Layout.Bands(band).Columns(sSLCot).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    e.Layout.Bands(band).Columns(sSLCot).Format = "#,##0.####"
                    e.Layout.Bands(band).Columns(sSLCot).Width = 80
                    e.Layout.Bands(band).Columns(sSLCot).Header.Caption = row("s_Store_ID").ToString & vbNewLine & TextMultiLang(m_Lang, "Slg", 1082)
                    e.Layout.Bands(band).Columns(sSLCot).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                    e.Layout.Bands(band).Columns(sSLCot).CellAppearance.ForeColor = Color.Red
                    e.Layout.Bands(band).Columns(sSLCot).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Layout.Bands(band).Columns(sSLCot).Header.VisiblePosition = ides
                    If PhanquyenXemgiamua() Then
                        ides += 1
                        e.Layout.Bands(band).Columns(sGTCot).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        e.Layout.Bands(band).Columns(sGTCot).Format = m_strFormatCur
                        e.Layout.Bands(band).Columns(sGTCot).Width = 100
                        e.Layout.Bands(band).Columns(sGTCot).Header.Caption = row("s_Store_ID").ToString & vbNewLine & TextMultiLang(m_Lang, "Giá trị", 1582)
                        e.Layout.Bands(band).Columns(sGTCot).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                        e.Layout.Bands(band).Columns(sGTCot).CellAppearance.BackColor = Color.LightYellow
                        e.Layout.Bands(band).Columns(sGTCot).CellAppearance.ForeColor = Color.Blue
                        e.Layout.Bands(band).Columns(sGTCot).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        e.Layout.Bands(band).Columns(sGTCot).Header.VisiblePosition = ides
                    End If
                    ' Example with PhanquyenXemgiamua True, starting at 5: store A_Q gets 5, A_T
                    ' gets 6, and ides moves to 7 for the next store.
                    ides += 1
                Else
                    e.Layout.Bands(band).Columns(sSLCot).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    e.Layout.Bands(band).Columns(sSLCot).Format = "#,##0.####"
                    e.Layout.Bands(band).Columns(sSLCot).Width = 80
                    e.Layout.Bands(band).Columns(sSLCot).Header.Caption = row("s_Name").ToString
                    e.Layout.Bands(band).Columns(sSLCot).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                    e.Layout.Bands(band).Columns(sSLCot).CellAppearance.ForeColor = Color.Red
                    e.Layout.Bands(band).Columns(sSLCot).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Layout.Bands(band).Columns(sSLCot).Header.VisiblePosition = ides
                    ides += 1
                    e.Layout.Bands(band).Columns(sGTCot).Hidden = True
                End If
            Next
        End If
        ' The overall Qty and Total columns are placed after all store columns, reusing the two
        ' name variables.
        sSLCot = "Qty"
        sGTCot = "Total"

        e.Layout.Bands(band).Columns(sSLCot).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(band).Columns(sSLCot).Format = "#,##0.####"
        e.Layout.Bands(band).Columns(sSLCot).Width = 80
        e.Layout.Bands(band).Columns(sSLCot).Header.Caption = TextMultiLang(m_Lang, "Tổng Slg", 1583)
        e.Layout.Bands(band).Columns(sSLCot).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(band).Columns(sSLCot).CellAppearance.BackColor = Color.Yellow
        e.Layout.Bands(band).Columns(sSLCot).CellAppearance.ForeColor = Color.Red
        e.Layout.Bands(band).Columns(sSLCot).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(band).Columns(sSLCot).Header.VisiblePosition = ides

        ' The Total column gets a position only under the same PhanquyenXemgiamua check that
        ' controls the cost and per-store value columns.
        If PhanquyenXemgiamua() Then
            ides += 1
            e.Layout.Bands(band).Columns(sGTCot).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(band).Columns(sGTCot).Format = m_strFormatCur
            e.Layout.Bands(band).Columns(sGTCot).Width = 100
            e.Layout.Bands(band).Columns(sGTCot).Header.Caption = TextMultiLang(m_Lang, "Tổng giá trị", 1584)
            e.Layout.Bands(band).Columns(sGTCot).CellAppearance.BackColor = Color.LightPink
            e.Layout.Bands(band).Columns(sGTCot).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(band).Columns(sGTCot).CellAppearance.ForeColor = Color.Blue
            e.Layout.Bands(band).Columns(sGTCot).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(band).Columns(sGTCot).Header.VisiblePosition = ides
        End If
        ides += 1


    End Sub
#End Region

#End Region

#Region "Grid Sum"
    ''' <summary>
    ''' Adds a Sum summary for column sCol on band 0, keyed "Z" plus the column name and placed
    ''' under that column.
    ''' </summary>
    Private Sub AddSumMary(ByVal sCol As String, ByVal gr As Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim band As Integer = 0
        Dim sum As Infragistics.Win.UltraWinGrid.SummarySettings
        sum = gr.DisplayLayout.Bands(band).Summaries.Add("Z" & sCol, Infragistics.Win.UltraWinGrid.SummaryType.Sum, gr.DisplayLayout.Bands(band).Columns(sCol))
        sum.Formula = "Sum([" & sCol & "])"
        sum.SummaryPosition = SummaryPosition.UseSummaryPositionColumn
        ' The column's own format is reused for the summary text. Example: "#,##0.####" becomes
        ' "{0:#,##0.####}". Columns with no format keep the default summary text.
        If Not gr.DisplayLayout.Bands(band).Columns(sCol).Format Is Nothing AndAlso gr.DisplayLayout.Bands(band).Columns(sCol).Format <> "" Then 'Set Display Format
            sum.DisplayFormat = "{0:" & gr.DisplayLayout.Bands(band).Columns(sCol).Format & "}"
        End If
        sum.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        sum.Appearance.ForeColor = Color.Red
        sum.Appearance.BackColor = Color.White
        sum.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        sum.Appearance.FontData.SizeInPoints = 11
    End Sub
#End Region

    ''' <summary>
    ''' Shows the store selection dialog. Only when ShowForm returns True is the selection read
    ''' through bSt.getListSelected for m_CPUID and copied into tbStore, which the grid layout
    ''' reads.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim lf As Boolean
        Dim frRp As New frmOptionSelectStore
        lf = frRp.ShowForm
        '-------------------------------------------------
        If lf = True Then
            Dim tbTmp As DataTable = bSt.getListSelected(m_CPUID)
            If Not tbTmp Is Nothing Then
                tbStore = tbTmp.Copy
                '-------------

                Dim sStoter As String = ""
                ' Joins the selected store names with "; ", e.g. rows A, B, C give "A; B; C".
                For Each row As DataRow In tbStore.Rows
                    If sStoter = "" Then
                        sStoter = row.Item("s_Name").ToString
                    Else
                        sStoter = sStoter & "; " & row.Item("s_Name").ToString
                    End If
                Next
                ' An empty selection only updates the label and does not trigger Button1.
                If sStoter = "" Then
                    lbKho.Text = "Chưa chọn kho"
                Else
                    lbKho.Text = sStoter
                    ' A non-empty selection triggers Button1's Click handler at once, so its work
                    ' runs with the new tbStore.
                    Button1.PerformClick()
                End If
            End If
        End If
        '-------------------------------------------------
    End Sub
End Class
