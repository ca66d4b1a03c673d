' Configures the BMS import form: its close, load and Ctrl+F1 handlers, a shared button toggle,
' and the column layouts of its seven grids. Each grid's InitializeLayout handler hides every
' top-band column, then unhides a fixed list, giving each one a header caption, a format string
' and an alignment. The visible columns keep the order the bound source gives them. EnableButton
' and FormClosing share state through btnImports.Enabled, so disabling the buttons also blocks
' closing. HAlign comes from the Infragistics.Win import, and the row colour and number formats
' come from m_sysColor, m_strFormatCur and m_strFormatNum.
Imports Infragistics.Win

Partial Public Class frmImportFromBMS
    Inherits System.Windows.Forms.Form

#Region "Button"
    
    ''' <summary>
    ''' Me.Close raises FormClosing, so this button obeys the same block as the window's close box.
    ''' EnableButton disables this button together with btnImports, so in the shown code it can only
    ''' be clicked while closing is allowed.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

#End Region

#Region " LoadForm "

    ''' <summary>
    ''' Closing is refused for as long as btnImports is disabled, and that covers the window close
    ''' box, Alt+F4 and Me.Close alike. Any path that calls EnableButton(False) must later call
    ''' EnableButton(True), or the user cannot close the form.
    ''' </summary>
    Private Sub frmImportFromBMS_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not btnImports.Enabled Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmImportFromBMS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Select Case True runs the first Case whose expression is True. Only Ctrl+F1 matches
        ' here, and it passes 85 to OpenHelp. Any other key, including F1 without Ctrl, does
        ' nothing.
        Select Case True
            Case (e.Control AndAlso e.KeyCode = Keys.F1)
                OpenHelp(85)
        End Select
    End Sub

    ''' <summary>
    ''' Export access is decided once, when the form loads. btnExport is not part of EnableButton,
    ''' so later toggles leave it as it is set here.
    ''' </summary>
    Private Sub frmImportFromBMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '+ Kiem tra quyen nhap du lieu
        btnExport.Enabled = QuyenExportExcel

        SetInfoTitle(Me, "")
    End Sub

    ''' <summary>
    ''' Switches the import, browse and close buttons as one group. Passing False also turns on the
    ''' FormClosing block, because that handler checks btnImports.Enabled.
    ''' </summary>
    Private Sub EnableButton(ByVal f As Boolean)
        btnImports.Enabled = f
        btnBrown.Enabled = f
        btnclose.Enabled = f
    End Sub

#End Region

#Region " Mapping Layout Grid "

    Private Sub GridGroupProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridGroupProduct.InitializeLayout
        Dim i As Integer
        ' Hides every column in band 0 first, so only columns named below become visible. A column
        ' added to the data source stays hidden unless it gets its own block in this handler.
        ' Child bands, if any, are not touched.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        ' Each visible column gets four settings: unhide it, set its header caption, set a format
        ' and set an alignment. Columns are looked up by key, so the key must match the bound
        ' column name exactly.
        e.Layout.Bands(0).Columns("Group_ID").Hidden = False
        e.Layout.Bands(0).Columns("Group_ID").Header.Caption = "Mã nhóm hàng"
        ' An empty format string leaves text columns unformatted, and HAlign.Default keeps the
        ' grid's normal alignment.
        e.Layout.Bands(0).Columns("Group_ID").Format = ""
        e.Layout.Bands(0).Columns("Group_ID").CellAppearance.TextHAlign = HAlign.Default

        e.Layout.Bands(0).Columns("Group_Name").Hidden = False
        e.Layout.Bands(0).Columns("Group_Name").Header.Caption = "Tên nhóm hàng"
        e.Layout.Bands(0).Columns("Group_Name").Format = ""
        e.Layout.Bands(0).Columns("Group_Name").CellAppearance.TextHAlign = HAlign.Default

        e.Layout.Bands(0).Columns("Description").Hidden = False
        e.Layout.Bands(0).Columns("Description").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("Description").Format = ""
        e.Layout.Bands(0).Columns("Description").CellAppearance.TextHAlign = HAlign.Default

        ' Set through the grid's own DisplayLayout.Override rather than e.Layout, so it applies to
        ' the grid as a whole. This handler has no Try, so if a column lookup above throws, the
        ' exception leaves the handler and this line is skipped.
        GridGroupProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' Unlike GridGroupProduct, this handler catches errors and shows ex.Message. Because the
        ' hide-all loop has already run, a failure partway leaves some columns hidden. For
        ' example, if "Note" were missing, Product_ID, Product_Name and Unit would be visible
        ' while UnitPrice onward would stay hidden.
        Try
            Dim i As Integer
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next

            e.Layout.Bands(0).Columns("Product_ID").Hidden = False
            e.Layout.Bands(0).Columns("Product_ID").Header.Caption = "Mã hàng"
            e.Layout.Bands(0).Columns("Product_ID").Format = ""
            e.Layout.Bands(0).Columns("Product_ID").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Product_Name").Hidden = False
            e.Layout.Bands(0).Columns("Product_Name").Header.Caption = "Tên hàng"
            e.Layout.Bands(0).Columns("Product_Name").Format = ""
            e.Layout.Bands(0).Columns("Product_Name").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Unit").Hidden = False
            e.Layout.Bands(0).Columns("Unit").Header.Caption = "ĐVT"
            e.Layout.Bands(0).Columns("Unit").Format = ""
            e.Layout.Bands(0).Columns("Unit").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Note").Hidden = False
            e.Layout.Bands(0).Columns("Note").Header.Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("Note").Format = ""
            e.Layout.Bands(0).Columns("Note").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("UnitPrice").Hidden = False
            e.Layout.Bands(0).Columns("UnitPrice").Header.Caption = "Giá bán"
            ' Money columns use m_strFormatCur and are right-aligned, so digits line up in a
            ' column.
            e.Layout.Bands(0).Columns("UnitPrice").Format = m_strFormatCur
            e.Layout.Bands(0).Columns("UnitPrice").CellAppearance.TextHAlign = HAlign.Right

            e.Layout.Bands(0).Columns("Giamua").Hidden = False
            e.Layout.Bands(0).Columns("Giamua").Header.Caption = "Giá mua"
            e.Layout.Bands(0).Columns("Giamua").Format = m_strFormatCur
            e.Layout.Bands(0).Columns("Giamua").CellAppearance.TextHAlign = HAlign.Right

            ' Stock limits use the numeric format m_strFormatNum rather than the currency one, and
            ' are right-aligned too.
            e.Layout.Bands(0).Columns("HangTonMin").Hidden = False
            e.Layout.Bands(0).Columns("HangTonMin").Header.Caption = "Tồn Min"
            e.Layout.Bands(0).Columns("HangTonMin").Format = m_strFormatNum
            e.Layout.Bands(0).Columns("HangTonMin").CellAppearance.TextHAlign = HAlign.Right

            e.Layout.Bands(0).Columns("HangTonMax").Hidden = False
            e.Layout.Bands(0).Columns("HangTonMax").Header.Caption = "Tồn Max"
            e.Layout.Bands(0).Columns("HangTonMax").Format = m_strFormatNum
            e.Layout.Bands(0).Columns("HangTonMax").CellAppearance.TextHAlign = HAlign.Right

            e.Layout.Bands(0).Columns("Group_ID").Hidden = False
            e.Layout.Bands(0).Columns("Group_ID").Header.Caption = "Mã nhóm"
            e.Layout.Bands(0).Columns("Group_ID").Format = ""
            e.Layout.Bands(0).Columns("Group_ID").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            ' Only reports the error. The handler still finishes, and the grid shows whatever
            ' columns were unhidden before the failure.
            MsgBox(ex.Message)
        End Try
        ' This line sits outside the Try, so the alternate row colour is applied even after a
        ' caught error.
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Follows the same hide-all-then-unhide pattern for the three group columns, with the same
    ''' catch behaviour as GridProduct.
    ''' </summary>
    Private Sub GridGroupObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridGroupObject.InitializeLayout
        Try
            Dim i As Integer
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next

            e.Layout.Bands(0).Columns("ObjectGroup_ID").Hidden = False
            e.Layout.Bands(0).Columns("ObjectGroup_ID").Header.Caption = "Mã nhóm khách hàng"
            e.Layout.Bands(0).Columns("ObjectGroup_ID").Format = ""
            e.Layout.Bands(0).Columns("ObjectGroup_ID").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("ObjectGroup_Name").Hidden = False
            e.Layout.Bands(0).Columns("ObjectGroup_Name").Header.Caption = "Tên nhóm khách hàng"
            e.Layout.Bands(0).Columns("ObjectGroup_Name").Format = ""
            e.Layout.Bands(0).Columns("ObjectGroup_Name").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Description").Hidden = False
            e.Layout.Bands(0).Columns("Description").Header.Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("Description").Format = ""
            e.Layout.Bands(0).Columns("Description").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridGroupObject.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Shows twelve customer columns, all as plain unformatted text with default alignment. That
    ''' includes Customer and Supplier, which get no special format here.
    ''' </summary>
    Private Sub GridObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridObject.InitializeLayout
        Try
            Dim i As Integer
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next

            e.Layout.Bands(0).Columns("Object_ID").Hidden = False
            e.Layout.Bands(0).Columns("Object_ID").Header.Caption = "Mã KH"
            e.Layout.Bands(0).Columns("Object_ID").Format = ""
            e.Layout.Bands(0).Columns("Object_ID").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Object_Name").Hidden = False
            e.Layout.Bands(0).Columns("Object_Name").Header.Caption = "Tên KH"
            e.Layout.Bands(0).Columns("Object_Name").Format = ""
            e.Layout.Bands(0).Columns("Object_Name").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("EmployeeId").Hidden = False
            e.Layout.Bands(0).Columns("EmployeeId").Header.Caption = "Mã NV"
            e.Layout.Bands(0).Columns("EmployeeId").Format = ""
            e.Layout.Bands(0).Columns("EmployeeId").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("ObjectGroup_ID").Hidden = False
            e.Layout.Bands(0).Columns("ObjectGroup_ID").Header.Caption = "Mã Nhóm"
            e.Layout.Bands(0).Columns("ObjectGroup_ID").Format = ""
            e.Layout.Bands(0).Columns("ObjectGroup_ID").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Address").Hidden = False
            e.Layout.Bands(0).Columns("Address").Header.Caption = "Địa chỉ"
            e.Layout.Bands(0).Columns("Address").Format = ""
            e.Layout.Bands(0).Columns("Address").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("District_ID").Hidden = False
            e.Layout.Bands(0).Columns("District_ID").Header.Caption = "Mã Quận"
            e.Layout.Bands(0).Columns("District_ID").Format = ""
            e.Layout.Bands(0).Columns("District_ID").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Phone1").Hidden = False
            e.Layout.Bands(0).Columns("Phone1").Header.Caption = "ĐT 1"
            e.Layout.Bands(0).Columns("Phone1").Format = ""
            e.Layout.Bands(0).Columns("Phone1").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Phone2").Hidden = False
            e.Layout.Bands(0).Columns("Phone2").Header.Caption = "ĐT 2"
            e.Layout.Bands(0).Columns("Phone2").Format = ""
            e.Layout.Bands(0).Columns("Phone2").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Fax").Hidden = False
            e.Layout.Bands(0).Columns("Fax").Header.Caption = "Fax"
            e.Layout.Bands(0).Columns("Fax").Format = ""
            e.Layout.Bands(0).Columns("Fax").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("E_mail").Hidden = False
            e.Layout.Bands(0).Columns("E_mail").Header.Caption = "Email"
            e.Layout.Bands(0).Columns("E_mail").Format = ""
            e.Layout.Bands(0).Columns("E_mail").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("TaxnoID").Hidden = False
            e.Layout.Bands(0).Columns("TaxnoID").Header.Caption = "MST"
            e.Layout.Bands(0).Columns("TaxnoID").Format = ""
            e.Layout.Bands(0).Columns("TaxnoID").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Customer").Hidden = False
            e.Layout.Bands(0).Columns("Customer").Header.Caption = "KH"
            e.Layout.Bands(0).Columns("Customer").Format = ""
            e.Layout.Bands(0).Columns("Customer").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Supplier").Hidden = False
            e.Layout.Bands(0).Columns("Supplier").Header.Caption = "NCC"
            e.Layout.Bands(0).Columns("Supplier").Format = ""
            e.Layout.Bands(0).Columns("Supplier").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridObject.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' The "ordinal" column is one of the shown columns with its own caption. It is a plain text
    ''' column and gets no numeric format.
    ''' </summary>
    Private Sub GridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridStore.InitializeLayout
        Try
            Dim i As Integer
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next

            e.Layout.Bands(0).Columns("Store_ID").Hidden = False
            e.Layout.Bands(0).Columns("Store_ID").Header.Caption = "Mã kho"
            e.Layout.Bands(0).Columns("Store_ID").Format = ""
            e.Layout.Bands(0).Columns("Store_ID").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Store_Name").Hidden = False
            e.Layout.Bands(0).Columns("Store_Name").Header.Caption = "Tên kho"
            e.Layout.Bands(0).Columns("Store_Name").Format = ""
            e.Layout.Bands(0).Columns("Store_Name").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Store_Add").Hidden = False
            e.Layout.Bands(0).Columns("Store_Add").Header.Caption = "Địa chỉ"
            e.Layout.Bands(0).Columns("Store_Add").Format = ""
            e.Layout.Bands(0).Columns("Store_Add").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("Store_Phone").Hidden = False
            e.Layout.Bands(0).Columns("Store_Phone").Header.Caption = "Điện thoại"
            e.Layout.Bands(0).Columns("Store_Phone").Format = ""
            e.Layout.Bands(0).Columns("Store_Phone").CellAppearance.TextHAlign = HAlign.Default

            e.Layout.Bands(0).Columns("ordinal").Hidden = False
            e.Layout.Bands(0).Columns("ordinal").Header.Caption = "STT"
            e.Layout.Bands(0).Columns("ordinal").Format = ""
            e.Layout.Bands(0).Columns("ordinal").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' As in the other guarded handlers, this runs whether or not the Try above failed.
        GridStore.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' This grid and GridObjectBegin are the two where some columns also get a CellClickAction.
    ''' </summary>
    Private Sub GridProductBegin_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProductBegin.InitializeLayout
        Try
            Dim i As Integer
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next

            e.Layout.Bands(0).Columns("Store_ID").Hidden = False
            e.Layout.Bands(0).Columns("Store_ID").Header.Caption = "Mã kho"
            e.Layout.Bands(0).Columns("Store_ID").Format = ""
            e.Layout.Bands(0).Columns("Store_ID").CellAppearance.TextHAlign = HAlign.Default
            ' RowSelect makes a click on this cell select the whole row instead of editing the
            ' cell. It is set only on Store_ID, Product_ID and Product_Name, so clicks in the
            ' remaining columns keep the grid's default action.
            e.Layout.Bands(0).Columns("Store_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Bands(0).Columns("Product_ID").Hidden = False
            e.Layout.Bands(0).Columns("Product_ID").Header.Caption = "Mã hàng"
            e.Layout.Bands(0).Columns("Product_ID").Format = ""
            e.Layout.Bands(0).Columns("Product_ID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Product_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Bands(0).Columns("Product_Name").Hidden = False
            e.Layout.Bands(0).Columns("Product_Name").Header.Caption = "Tên hàng"
            e.Layout.Bands(0).Columns("Product_Name").Format = ""
            e.Layout.Bands(0).Columns("Product_Name").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Product_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Bands(0).Columns("Unit").Hidden = False
            e.Layout.Bands(0).Columns("Unit").Header.Caption = "ĐVT"
            e.Layout.Bands(0).Columns("Unit").Format = ""
            e.Layout.Bands(0).Columns("Unit").CellAppearance.TextHAlign = HAlign.Default

            ' The quantity uses m_strFormatNum and the price uses m_strFormatCur, both
            ' right-aligned.
            e.Layout.Bands(0).Columns("UnitsBegin").Hidden = False
            e.Layout.Bands(0).Columns("UnitsBegin").Header.Caption = "Slg"
            e.Layout.Bands(0).Columns("UnitsBegin").Format = m_strFormatNum
            e.Layout.Bands(0).Columns("UnitsBegin").CellAppearance.TextHAlign = HAlign.Right

            e.Layout.Bands(0).Columns("BeginPrice").Hidden = False
            e.Layout.Bands(0).Columns("BeginPrice").Header.Caption = "Đơn giá"
            e.Layout.Bands(0).Columns("BeginPrice").Format = m_strFormatCur
            e.Layout.Bands(0).Columns("BeginPrice").CellAppearance.TextHAlign = HAlign.Right
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridProductBegin.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Only Object_ID gets the RowSelect click action here. Object_Name and the two amount columns
    ''' keep the default.
    ''' </summary>
    Private Sub GridObjectBegin_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridObjectBegin.InitializeLayout
        Try
            Dim i As Integer
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next

            e.Layout.Bands(0).Columns("Object_ID").Hidden = False
            e.Layout.Bands(0).Columns("Object_ID").Header.Caption = "Mã KH"
            e.Layout.Bands(0).Columns("Object_ID").Format = ""
            e.Layout.Bands(0).Columns("Object_ID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Object_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Bands(0).Columns("Object_Name").Hidden = False
            e.Layout.Bands(0).Columns("Object_Name").Header.Caption = "Tên KH"
            e.Layout.Bands(0).Columns("Object_Name").Format = ""
            e.Layout.Bands(0).Columns("Object_Name").CellAppearance.TextHAlign = HAlign.Default

            ' The keys "331" and "131" are string column names. They must match the bound column
            ' names as text, not as numbers. "331" is formatted with m_strFormatNum and "131" with
            ' m_strFormatCur.
            e.Layout.Bands(0).Columns("331").Hidden = False
            e.Layout.Bands(0).Columns("331").Header.Caption = "Phải thu"
            e.Layout.Bands(0).Columns("331").Format = m_strFormatNum
            e.Layout.Bands(0).Columns("331").CellAppearance.TextHAlign = HAlign.Right

            e.Layout.Bands(0).Columns("131").Hidden = False
            e.Layout.Bands(0).Columns("131").Header.Caption = "Phải trảs"
            e.Layout.Bands(0).Columns("131").Format = m_strFormatCur
            e.Layout.Bands(0).Columns("131").CellAppearance.TextHAlign = HAlign.Right
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Applied after the Try, like the other guarded grids, so the row colour is set even if a
        ' column lookup failed.
        GridObjectBegin.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

#End Region

End Class
