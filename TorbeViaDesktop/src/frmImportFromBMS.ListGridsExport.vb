' Sets up how the catalogue grids on the BMS import form look, and exports whichever grid is on
' the selected tab to Excel. Each InitializeLayout handler runs when its grid builds its layout
' from the bound data. It first hides every column, then shows a fixed list of columns by key,
' giving each one a Vietnamese caption, an empty format string and a horizontal alignment. After
' the Try block, each handler applies the shared m_sysColor value as the alternate row background.
' The export button maps the selected tab's name to one grid and passes it to ExportExcel.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.ModMain

Partial Public Class frmImportFromBMS
    Inherits System.Windows.Forms.Form

#Region "Tab Danh mục"
#Region "Nhân viên"

    ''' <summary>
    ''' Formats the employee grid so it shows only the ID, full name, address, two phone numbers and
    ''' description columns. Columns are looked up by key in band 0. If any of these keys is missing
    ''' from the data, the indexer throws. The catch then shows the message, and every column after
    ''' the failing one stays hidden.
    ''' </summary>
    Private Sub GridEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEmployee.InitializeLayout
        Try
            ' Hides all columns first, so any field the data source adds later stays out of view
            ' unless it is listed below. For example, a band of 12 columns ends with only the 6
            ' listed ones visible.
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next

            '******** Ẩn cột ***************
            e.Layout.Bands(0).Columns("EmployeeId").Hidden = False
            ' The Header is cast to HeaderBase before its Caption is set. The caption is the only
            ' text the user sees in place of the raw field name.
            CType(e.Layout.Bands(0).Columns("EmployeeId").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Mã NV"
            ' An empty format string clears any format pattern, so values show in their default
            ' text form.
            e.Layout.Bands(0).Columns("EmployeeId").Format = ""
            ' HAlign.Default leaves horizontal alignment to the grid's default. The Ordinal
            ' columns in other grids use Center instead.
            e.Layout.Bands(0).Columns("EmployeeId").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("FullName").Hidden = False
            CType(e.Layout.Bands(0).Columns("FullName").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên NV"
            e.Layout.Bands(0).Columns("FullName").Format = ""
            e.Layout.Bands(0).Columns("FullName").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Address").Hidden = False
            CType(e.Layout.Bands(0).Columns("Address").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Địa chỉ"
            e.Layout.Bands(0).Columns("Address").Format = ""
            e.Layout.Bands(0).Columns("Address").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("phone").Hidden = False
            CType(e.Layout.Bands(0).Columns("phone").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "ĐT 1"
            e.Layout.Bands(0).Columns("phone").Format = ""
            e.Layout.Bands(0).Columns("phone").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("phone2").Hidden = False
            CType(e.Layout.Bands(0).Columns("phone2").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "ĐT 2"
            e.Layout.Bands(0).Columns("phone2").Format = ""
            e.Layout.Bands(0).Columns("phone2").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Descr").Hidden = False
            CType(e.Layout.Bands(0).Columns("Descr").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("Descr").Format = ""
            e.Layout.Bands(0).Columns("Descr").CellAppearance.TextHAlign = HAlign.Default

        Catch ex As Exception
            ' Any layout error goes to a message box rather than stopping the form. The grid still
            ' shows whatever state the loop and the earlier steps left.
            MsgBox(ex.Message)
        End Try
        ' This line sits outside the Try, so the alternate row colour is applied even when a
        ' column lookup above has failed.
        GridEmployee.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region
#Region "Nation"

    ''' <summary>
    ''' Formats the nationality grid to show its ID, full name, short name, note and ordinal
    ''' columns. It uses the same hide-all-then-reveal pattern as the employee grid.
    ''' </summary>
    Private Sub GridNation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridNation.InitializeLayout
        Try
            ' Hiding runs by index over the whole column count, so it works however many columns
            ' the bound table has, including zero.
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            '******** Ẩn cột ***************
            e.Layout.Bands(0).Columns("Nationality_ID").Hidden = False
            CType(e.Layout.Bands(0).Columns("Nationality_ID").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Mã Quốc tịch"
            e.Layout.Bands(0).Columns("Nationality_ID").Format = ""
            e.Layout.Bands(0).Columns("Nationality_ID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Nationality_Name").Hidden = False
            CType(e.Layout.Bands(0).Columns("Nationality_Name").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên Quốc tịch"
            e.Layout.Bands(0).Columns("Nationality_Name").Format = ""
            e.Layout.Bands(0).Columns("Nationality_Name").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Nation_Name").Hidden = False
            CType(e.Layout.Bands(0).Columns("Nation_Name").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên ngắn"
            e.Layout.Bands(0).Columns("Nation_Name").Format = ""
            e.Layout.Bands(0).Columns("Nation_Name").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Note").Hidden = False
            CType(e.Layout.Bands(0).Columns("Note").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("Note").Format = ""
            e.Layout.Bands(0).Columns("Note").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Ordinal").Hidden = False
            CType(e.Layout.Bands(0).Columns("Ordinal").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "STT"
            e.Layout.Bands(0).Columns("Ordinal").Format = ""
            ' Ordinal is the only column here aligned to the centre. The other visible columns
            ' keep the default alignment.
            e.Layout.Bands(0).Columns("Ordinal").CellAppearance.TextHAlign = HAlign.Center
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The nationality grid gets the same m_sysColor alternate row background as the other
        ' catalogue grids.
        GridNation.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region

#Region "Province"

    ''' <summary>
    ''' Formats the province grid to show its ID, name, note and ordinal columns. It follows the
    ''' same steps as the nationality grid but without a short-name column.
    ''' </summary>
    Private Sub GridProvince_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProvince.InitializeLayout
        Try
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            '******** Ẩn cột ***************
            e.Layout.Bands(0).Columns("Province_ID").Hidden = False
            CType(e.Layout.Bands(0).Columns("Province_ID").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Mã Tỉnh thành"
            e.Layout.Bands(0).Columns("Province_ID").Format = ""
            e.Layout.Bands(0).Columns("Province_ID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Province_Name").Hidden = False
            CType(e.Layout.Bands(0).Columns("Province_Name").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên Tỉnh thành"
            e.Layout.Bands(0).Columns("Province_Name").Format = ""
            e.Layout.Bands(0).Columns("Province_Name").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Note").Hidden = False
            CType(e.Layout.Bands(0).Columns("Note").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("Note").Format = ""
            e.Layout.Bands(0).Columns("Note").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Ordinal").Hidden = False
            CType(e.Layout.Bands(0).Columns("Ordinal").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "STT"
            e.Layout.Bands(0).Columns("Ordinal").Format = ""
            ' As in the nationality grid, the ordinal column is centred while the other columns
            ' use the default alignment.
            e.Layout.Bands(0).Columns("Ordinal").CellAppearance.TextHAlign = HAlign.Center
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridProvince.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

#End Region

#Region "District"

    ''' <summary>
    ''' Formats the district grid. Unlike the province and nationality grids, its note column is
    ''' keyed "tNote" rather than "Note", so a data source that uses "Note" would throw here and
    ''' stop at that column.
    ''' </summary>
    Private Sub GridDistrict_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDistrict.InitializeLayout
        Try
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            '******** Ẩn cột ***************
            e.Layout.Bands(0).Columns("District_ID").Hidden = False
            CType(e.Layout.Bands(0).Columns("District_ID").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Mã Quận huyện"
            e.Layout.Bands(0).Columns("District_ID").Format = ""
            e.Layout.Bands(0).Columns("District_ID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("District_Name").Hidden = False
            CType(e.Layout.Bands(0).Columns("District_Name").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên Quận huyện"
            e.Layout.Bands(0).Columns("District_Name").Format = ""
            e.Layout.Bands(0).Columns("District_Name").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("tNote").Hidden = False
            CType(e.Layout.Bands(0).Columns("tNote").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("tNote").Format = ""
            e.Layout.Bands(0).Columns("tNote").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Ordinal").Hidden = False
            CType(e.Layout.Bands(0).Columns("Ordinal").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "STT"
            e.Layout.Bands(0).Columns("Ordinal").Format = ""
            e.Layout.Bands(0).Columns("Ordinal").CellAppearance.TextHAlign = HAlign.Center
            ' Province_ID is revealed last, after the district's own columns. If any earlier key
            ' is missing, the exception skips this step and the column stays hidden.
            e.Layout.Bands(0).Columns("Province_ID").Hidden = False
            CType(e.Layout.Bands(0).Columns("Province_ID").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên Tỉnh thành"
            e.Layout.Bands(0).Columns("Province_ID").Format = ""
            e.Layout.Bands(0).Columns("Province_ID").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridDistrict.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region

#End Region

#Region "Hạng mục thu"

    ''' <summary>
    ''' Formats the income item grid to show its item ID, item name and note columns. The note
    ''' column is keyed "GhiChu".
    ''' </summary>
    Private Sub GridOtherIncome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOtherIncome.InitializeLayout
        Try
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            '******** Ẩn cột ***************
            e.Layout.Bands(0).Columns("ItemID").Hidden = False
            ' The caption is a bare "ID" here rather than a descriptive label as in the employee
            ' and location grids.
            CType(e.Layout.Bands(0).Columns("ItemID").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "ID"
            e.Layout.Bands(0).Columns("ItemID").Format = ""
            e.Layout.Bands(0).Columns("ItemID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("ItemName").Hidden = False
            CType(e.Layout.Bands(0).Columns("ItemName").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên phương thức"
            e.Layout.Bands(0).Columns("ItemName").Format = ""
            e.Layout.Bands(0).Columns("ItemName").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("GhiChu").Hidden = False
            CType(e.Layout.Bands(0).Columns("GhiChu").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("GhiChu").Format = ""
            e.Layout.Bands(0).Columns("GhiChu").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridOtherIncome.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub


#End Region

#Region "Hạng mục chi"

    ''' <summary>
    ''' Formats the expense item grid with the same three column keys and captions as the income
    ''' item grid. Both grids depend on their data sources exposing ItemID, ItemName and GhiChu.
    ''' </summary>
    Private Sub GridOtherOutcome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOtherOutcome.InitializeLayout
        Try
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            '******** Ẩn cột ***************
            e.Layout.Bands(0).Columns("ItemID").Hidden = False
            CType(e.Layout.Bands(0).Columns("ItemID").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "ID"
            e.Layout.Bands(0).Columns("ItemID").Format = ""
            e.Layout.Bands(0).Columns("ItemID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("ItemName").Hidden = False
            CType(e.Layout.Bands(0).Columns("ItemName").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Tên phương thức"
            e.Layout.Bands(0).Columns("ItemName").Format = ""
            e.Layout.Bands(0).Columns("ItemName").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("GhiChu").Hidden = False
            CType(e.Layout.Bands(0).Columns("GhiChu").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("GhiChu").Format = ""
            e.Layout.Bands(0).Columns("GhiChu").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridOtherOutcome.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub


#End Region

#Region "Tài khoản ngân hàng"

    ''' <summary>
    ''' Formats the bank grid to show its ID, bank name, address and phone columns. The phone key
    ''' here is "Phone", while the employee grid looks up "phone" and "phone2".
    ''' </summary>
    Private Sub GridBank_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridBank.InitializeLayout
        Try
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            '******** Ẩn cột ***************
            e.Layout.Bands(0).Columns("BankID").Hidden = False
            CType(e.Layout.Bands(0).Columns("BankID").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "ID"
            e.Layout.Bands(0).Columns("BankID").Format = ""
            e.Layout.Bands(0).Columns("BankID").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Bank_Name").Hidden = False
            CType(e.Layout.Bands(0).Columns("Bank_Name").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Ngân hàng"
            e.Layout.Bands(0).Columns("Bank_Name").Format = ""
            e.Layout.Bands(0).Columns("Bank_Name").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Address").Hidden = False
            CType(e.Layout.Bands(0).Columns("Address").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Địa chỉ"
            e.Layout.Bands(0).Columns("Address").Format = ""
            e.Layout.Bands(0).Columns("Address").CellAppearance.TextHAlign = HAlign.Default
            e.Layout.Bands(0).Columns("Phone").Hidden = False
            CType(e.Layout.Bands(0).Columns("Phone").Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Điện thoại"
            e.Layout.Bands(0).Columns("Phone").Format = ""
            e.Layout.Bands(0).Columns("Phone").CellAppearance.TextHAlign = HAlign.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GridBank.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region

    ''' <summary>
    ''' Exports the grid on the currently selected tab by choosing it from the tab's Name and
    ''' handing it to ExportExcel with an empty second argument. Tabs not listed in the Select
    ''' produce no export and no message.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim ug As UltraGrid
        ' The tab's Name property is used rather than its visible text, so the Case values must
        ' match the control names of the tab pages.
        Dim tabName = TabGrid.SelectedTab.Name
        ' Both sides are lowercased, so the match ignores case. For example, a tab named
        ' "OTHERINCOME" still selects GridOtherIncome.
        Select Case tabName.ToLower
            Case "GroupProduct".ToLower
                ug = GridGroupProduct
            Case "Product".ToLower
                ug = GridProduct
            Case "GroupObject".ToLower
                ug = GridGroupObject
            Case "Objects".ToLower
                ug = GridObject
            Case "Store".ToLower
                ug = GridStore
            Case "BeginProduct".ToLower
                ug = GridProductBegin
            Case "BeginDebt".ToLower
                ug = GridObjectBegin
            Case "Employee".ToLower
                ug = GridEmployee
            Case "Nation".ToLower
                ug = GridNation
            Case "Province".ToLower
                ug = GridProvince
            Case "District".ToLower
                ug = GridDistrict
            Case "OtherIncome".ToLower
                ug = GridOtherIncome
            Case "OtherOutcome".ToLower
                ug = GridOtherOutcome
            Case "Banks".ToLower
                ug = GridBank
            ' Any tab name not matched above sets ug to Nothing, which the check below turns into
            ' a silent exit.
            Case Else
                ug = Nothing
        End Select
        ' This guard keeps ExportExcel from ever receiving Nothing when the selected tab has no
        ' matching grid.
        If ug Is Nothing Then
            Exit Sub
        End If
        ' The selected grid goes to ExportExcel as is. Columns hidden by the layout handlers above
        ' keep their hidden state on that grid object.
        ExportExcel(ug, "")
    End Sub
End Class
