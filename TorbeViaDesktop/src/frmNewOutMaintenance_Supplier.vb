' Windows form for entering or editing a supplier maintenance return slip: a header (number, date,
' object, employee, intake document, note) and a grid of item lines copied from the chosen intake
' document. Choosing an object reloads the list of intake documents, and once fPageLoad is set,
' choosing a document refills the grid from that document's details. Every cell edit recomputes
' line totals and the slip total. Callers show the form empty, or first call LoadInfo to edit a
' saved slip or LoadFromInMaintenance_Supplier to prefill from an intake record. Saving runs
' CheckOk, SubTotal, SetInfo and b.UPDATEDB in that order, then logs an event and records the id
' for ShowDialog(Boolean) to return.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Public Class frmNewOutMaintenance_Supplier

    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches b__errorRaise below.
    ''' </summary>
    Dim WithEvents b As New B_OutMaintenance_Supplier
    Dim clsu As New ClsUti
    Dim clsuf As New ClsFormatUltraGrid
    Dim WithEvents clsp As New BPublic
    ''' <summary>
    ''' Id returned by ShowDialog(Boolean); SaveData sets it only after a successful save, so it
    ''' stays empty if the user closes without saving.
    ''' </summary>
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    Dim WithEvents bp As New BProduct
    ''' <summary>
    ''' Set after the first Load, or by LoadFromInMaintenance_Supplier. It gates
    ''' cboChungTu_ValueChanged so that filling the combos during setup does not reload the grid,
    ''' and it stops Load from resetting a form that a caller has already prefilled.
    ''' </summary>
    Dim fPageLoad As Boolean = False
    ''' <summary>
    ''' Guards grid_InitializeLayout. The grid's DataSource is reassigned many times (empty list,
    ''' copied details, stored details), and only the first layout is formatted.
    ''' </summary>
    Dim fGrid As Boolean = False

    ''' <summary>
    ''' Starts True and is cleared on the first cboObject layout, so the column setup runs once.
    ''' </summary>
    Dim fcboObjet As Boolean = True
 
    ''' <summary>
    ''' Starts False and is set on the first cboChungTu layout, so the column setup runs once.
    ''' </summary>
    Dim fcboChungTu As Boolean = False

    ''' <summary>
    ''' Last date for which a slip number was generated; dtDaymonth_ValueChanged compares the new
    ''' date against it.
    ''' </summary>
    Dim dtValueOLD As Date = "1900-1-1"

#Region "Common Functions"
    ''' <summary>
    ''' One handler for the error events of the three WithEvents business objects; each message is
    ''' shown in a message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal [messege] As System.String) Handles b._errorRaise, clsp._errorRaise, bp._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>
    ''' Stores the edit flag, shows the form modally and, after it closes, returns sSelect.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        ShowDialog()
        Return sSelect
    End Function
    Private Sub frmNewOutMaintenance_Supplier_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If grid.Rows.Count > 0 Then
        End If
    End Sub
#End Region

#Region "Load Form"
    ''' <summary>
    ''' Default setup (server date, new number, combos, empty detail list) runs only for a new slip
    ''' that no caller has prefilled. LoadInfo sets txtSID and LoadFromInMaintenance_Supplier sets
    ''' fPageLoad, and either one skips it.
    ''' </summary>
    Private Sub frmNewOutMaintenance_Supplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        AddHandler grid.KeyDown, AddressOf ModMain.GridKeyDown2

        If txtSID.Text = "" And Not fPageLoad Then
            dtDaymonth.Value = ngayserver()
            getNumberID()
            LoadCombo()
            grid.DataSource = New List(Of MPr_OutMaintenance_Supplier_Detail)
        End If
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Every committed cell edit recomputes the line totals and the slip total.
    ''' </summary>
    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        SubTotal()
    End Sub
    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Deletes rows without the grid's built-in confirmation prompt.
        e.DisplayPromptMsg = False
    End Sub
    ''' <summary>
    ''' Corrects Qty and Price as they are typed; empty text is left alone.
    ''' </summary>
    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange

        Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
        If activeRow Is Nothing Then Exit Sub
        If activeRow.Index = -1 Then
            Exit Sub
        End If


        Dim colName As String = grid.ActiveCell.Column.Key
     
        Select Case colName
            ' Qty becomes 1 if the text is not numeric or is negative, and it is capped at the
            ' cell's OriginalValue. For example, with an original 3, typing 5 resets it to 3,
            ' typing -2 gives 1, and "abc" gives 1.
            Case "Qty"
                If e.Cell.Text <> "" Then
                    If Not IsNumeric(e.Cell.Text) Then
                        e.Cell.Value = 1
                    ElseIf CDbl(e.Cell.Text) < 0 Then
                        e.Cell.Value = 1
                    ElseIf CDbl(e.Cell.Text) > e.Cell.OriginalValue Then
                        e.Cell.Value = e.Cell.OriginalValue
                    End If
                End If
            ' A non-numeric or negative price becomes 0; there is no upper limit.
            Case "Price"
                If e.Cell.Text <> "" Then
                    If Not IsNumeric(e.Cell.Text) Then
                        e.Cell.Value = 0
                    ElseIf CDbl(e.Cell.Text) < 0 Then
                        e.Cell.Value = 0
                    End If
                End If


        End Select
    End Sub
    ''' <summary>
    ''' Replaces the grid's own data-error dialog. Non-string columns show a message and restore the
    ''' previous value; string columns are simply blanked.
    ''' </summary>
    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
        If activeRow Is Nothing OrElse activeRow.Index = -1 Then Exit Sub

        Dim colName As String = grid.ActiveCell.Column.Key
        Dim colDataType As String = grid.DisplayLayout.Bands(0).Columns.Item(colName).DataType.ToString


        e.RaiseErrorEvent = False
        If colDataType <> "System.String" Then
            ModMain.ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If

    End Sub
    ''' <summary>
    ''' Fixes the row selector width, allows deletion and alternate row colour, and applies the
    ''' layout stored for this form and language last.
    ''' </summary>
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If fGrid Then Exit Sub

        fGrid = True

        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        grid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        ' These product columns select the cell on click.
        e.Layout.Bands(0).Columns("ProCode").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("ProName").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("Unit").CellClickAction = CellClickAction.CellSelect


        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor


        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)

    End Sub
#End Region
     
#Region " Local Function "

    ''' <summary>
    ''' The number depends on the slip date, so the date must be set before this is called. The
    ''' first element goes to the number box and the second to the date-part box.
    ''' </summary>
    Private Sub getNumberID()
        Dim arrNumber() As String = clsp.getNumberID(BPublic.TypeNumber.BHBT, dtDaymonth.Value)
        txtNumID.Text = arrNumber(0)
        txtDateID.Text = arrNumber(1)
    End Sub
    ''' <summary>
    ''' Resets the form for the next new slip after a save. The date is set before getNumberID
    ''' because the number depends on it. txtSID is cleared before LoadChungTuTiepNhan because that
    ''' list query takes txtSID.
    ''' </summary>
    Private Sub ClearInfo()
        txtTotal.Text = "0"

        dtDaymonth.Value = ngayserver()
        getNumberID()

        txtSID.Text = ""
        
        LoadChungTuTiepNhan()

        grid.DataSource = New List(Of MPr_OutMaintenance_Supplier_Detail)

        txtNote.Text = ""

    End Sub
    ''' <summary>
    ''' Fills the object combo for the current slip id. Only for a new slip (empty txtSID) is the
    ''' first row preselected.
    ''' </summary>
    Private Sub LoadObject()
        Dim dt As DataTable
        Dim b As New BObject
        dt = b.getListInBHBT_Supplier(txtSID.Text)
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = dt
        If txtSID.Text = "" Then
            If cboObject.Rows.Count > 0 Then
                cboObject.Rows(0).Activate()
            End If
        End If
    End Sub
     
    ''' <summary>
    ''' Rebuilds the grid from the details of the intake document selected in cboChungTu, copying
    ''' each field into a new return-detail object. When nothing is selected, ID stays empty and is
    ''' passed as is. If no details come back, the grid gets an empty list. SubTotal always runs at
    ''' the end.
    ''' </summary>
    Private Sub LoadProduct()
        Dim ID As String = ""

        If Not cboChungTu.Value Is Nothing Then ID = cboChungTu.Value

        Dim b As New B_InMaintenance_Supplier
        Dim lstDerail As New List(Of MPr_OutMaintenance_Supplier_Detail)

        Dim arrDetail As IList(Of MPr_InMaintenance_Supplier_Detail) = b.getInfo(ID, True).arrDetail
        If arrDetail.Count > 0 Then

            For Each M As MPr_InMaintenance_Supplier_Detail In arrDetail
                Dim md As New MPr_OutMaintenance_Supplier_Detail


                ' Each return line keeps the s_ID of the intake detail it was copied from.
                md.InMaintenance_SupplierId = M.s_ID
                md.ProductId = M.ProductId
                md.Unit = M.Unit
                md.Exchange = M.Exchange
                md.Qty = M.Qty
                md.Price = M.Price
                md.Ordinal = M.Ordinal
                md.ProCode = M.ProCode
                md.ProName = M.ProName
                md.SerialNo = M.SerialNo
                md.Imei = M.Imei
                md.DVSC = M.DVSC
                md.sError = M.sError
                md.tinhphi = M.tinhphi
                md.phukien = M.phukien
                md.nhanviensua = M.nhanviensua
                lstDerail.Add(md)
            Next
            grid.DataSource = lstDerail
            ' Fires InitializeRow so that row-level formatting sees the new list.
            grid.Rows.Refresh(RefreshRow.FireInitializeRow)
        Else
            grid.DataSource = New List(Of MPr_OutMaintenance_Supplier_Detail)

 

        End If


        SubTotal()
    End Sub
    ''' <summary>
    ''' UpdateData first commits any pending cell edit, so the list read back holds the typed
    ''' values. Total is Qty * Price only when tinhphi is set, otherwise 0. For example, Qty 2 at
    ''' 150 gives 300, and the same line without tinhphi adds 0. The sum is formatted into txtTotal.
    ''' </summary>
    Private Sub SubTotal()
        grid.UpdateData()
        Dim arrDetail As IList(Of MPr_OutMaintenance_Supplier_Detail) = grid.DataSource
        Dim TotalInvoice As Double = 0

        If Not arrDetail Is Nothing Then

            For Each m As MPr_OutMaintenance_Supplier_Detail In arrDetail
                If m.tinhphi Then
                    m.Total = m.Qty * m.Price
                Else
                    m.Total = 0
                End If
                TotalInvoice += m.Total
            Next
            txtTotal.Text = Format(TotalInvoice, m_strFormatCur)
            grid.Rows.Refresh(RefreshRow.FireInitializeRow)
        End If

  

    End Sub
    ''' <summary>
    ''' Lists the intake documents for the selected object (empty id if none) and the current slip
    ''' id, then clears the selection. When fPageLoad is set, that clearing can fire
    ''' cboChungTu_ValueChanged and reload the grid.
    ''' </summary>
    Private Sub LoadChungTuTiepNhan()
        Dim ObjectId As String = ""

        If Not cboObject.Value Is Nothing Then ObjectId = cboObject.Value

        Dim b As New B_InMaintenance_Supplier
        Dim dt As DataTable = b.getListByObjectId(ObjectId, txtSID.Text)
        cboChungTu.ValueMember = "s_ID"
        cboChungTu.DisplayMember = "NumberId"
        cboChungTu.DataSource = dt

        cboChungTu.Value = Nothing


    End Sub
    ''' <summary>
    ''' LoadObject runs first. For a new slip, the first employee row is preselected.
    ''' </summary>
    Public Sub LoadCombo()
        LoadObject()
        Dim dt As DataTable
        Dim b As New BEmployees
        dt = b.getList(False)
        cboEmpReceice.ValueMember = "s_ID"
        cboEmpReceice.DisplayMember = "s_Name"
        cboEmpReceice.DataSource = dt
        If txtSID.Text = "" Then
            If cboEmpReceice.Rows.Count > 0 Then
                cboEmpReceice.Rows(0).Activate()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads a saved slip for editing and hides Save &amp; Close. The order matters: LoadCombo
    ''' fills the lists before values are set. cboObject is set before cboChungTu because changing
    ''' the object refills and clears the document combo. The grid is assigned last, so the stored
    ''' details replace anything a document change loaded.
    ''' </summary>
    Public Sub LoadInfo(ByVal id As String)
        Dim M As M_OutMaintenance_Supplier = b.getInfo(id)
        ' An empty s_ID from the lookup leaves the form untouched.
        If M.s_ID = "" Then Exit Sub

        tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False

        txtSID.Text = M.s_ID
        LoadCombo()
        ' The stored number is split at "-". Only an exact two-part value such as "A-B" refills
        ' the two boxes; otherwise they keep their current text.
        Dim arrNumber() As String = M.NumberId.Split("-")
        If arrNumber.Length = 2 Then
            txtNumID.Text = arrNumber(0).ToString
            txtDateID.Text = arrNumber(1).ToString
        End If
        dtDaymonth.Value = M.DayMonth
        cboObject.Value = M.ObjectId
        cboChungTu.Value = M.InMaintenance_SupplierId

        LinkObject.Enabled = False
        ' Object and intake document are locked while a saved slip is edited.
        cboObject.Enabled = False

        cboChungTu.Enabled = False


        cboEmpReceice.Value = M.EmpId
        
        txtNote.Text = M.Note

        txtCreator.Text = M.UCreate
        txtDateCreate.Text = M.dtCreate.ToString("dd/MM/yyyy hh:mm tt")
        txtEditor.Text = M.UEdit
        ' Year 1900 marks an edit date that was never set, so the box stays blank.
        If M.dtEdit.Year <> 1900 Then txtDateEdit.Text = M.dtEdit.ToString("dd/MM/yyyy hh:mm tt")


        grid.DataSource = M.arrDetail

        ' SubTotal refreshes line totals, then the displayed total is replaced by the stored slip
        ' total.
        SubTotal()
        txtTotal.Text = Format(M.Total, m_strFormatCur)
 
    End Sub
    ''' <summary>
    ''' Prefills a new slip from an intake record: server date, new number, combos, then object
    ''' before document (the object change clears the document combo), then the detail lines.
    ''' Setting fPageLoad afterwards makes Load skip its own reset.
    ''' </summary>
    Public Sub LoadFromInMaintenance_Supplier(ByVal ObjectId As String, ByVal InMaintenance_SupplierId As String)

        dtDaymonth.Value = ngayserver()
        getNumberID()
        LoadCombo()
        
        cboObject.Value = ObjectId
        cboChungTu.Value = InMaintenance_SupplierId

        LoadProduct()

        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Returns False at the first missing field and focuses that field. A duplicate number does not
    ''' fail; it is silently replaced with a freshly generated one and the checks continue.
    ''' </summary>
    Public Function CheckOk() As Boolean
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If

        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If

        If b.IsDupplicate(txtNumID.Text.Trim & "-" & txtDateID.Text, txtSID.Text) Then
            getNumberID()
        End If
        If cboObject.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
            cboObject.Focus()
            Return False
        End If

        If cboEmpReceice.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên tiếp nhận.", 308)
            cboEmpReceice.Focus()
            Return False
        End If

        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Copies the form into a model. Creator and editor are both the current login, and Total is
    ''' parsed back from the text that SubTotal formatted.
    ''' </summary>
    Private Function SetInfo() As M_OutMaintenance_Supplier
        Dim M As New M_OutMaintenance_Supplier

        M.Machinhanh = m_Machinhanh
        M.s_ID = txtSID.Text
        M.NumberId = txtNumID.Text & "-" & txtDateID.Text
        M.InMaintenance_SupplierId = cboChungTu.Value
        M.ObjectId = cboObject.Value
        M.DayMonth = dtDaymonth.Value
        M.EmpId = cboEmpReceice.Value
        M.Note = txtNote.Text
        M.Total = CDbl(txtTotal.Text)
        M.UCreate = m_UIDLogin
        M.UEdit = M.UCreate

        ' The detail list is the grid's own DataSource, including the Total values that SubTotal
        ' wrote into it.
        M.arrDetail = grid.DataSource
        Return M
    End Function
    ''' <summary>
    ''' SubTotal runs again just before SetInfo so that the saved total matches the lines. The undo
    ''' text depends on whether the slip already has an id. Every path other than a successful
    ''' UPDATEDB returns the Boolean default, False.
    ''' </summary>
    Private Function SaveData() As Boolean

        If CheckOk() = True Then


            
            SubTotal()

            Dim M As M_OutMaintenance_Supplier = SetInfo()
            
             
            Dim sUndoText As String = ""

            If M.s_ID = "" Then
                sUndoText = "Thêm mới phiếu trả hàng BH-BT số '" & M.NumberId & "'"
            Else
                sUndoText = "Hiệu chỉnh phiếu trả hàng BH-BT số '" & M.NumberId & "'"
            End If

            If b.UPDATEDB(M) Then
           
                UpdateEvent(m_UIDLogin, sUndoText, ModMain.TypeEvents.UpdateOutHMBH, "", "")

                sSelect = M.s_ID
                Return True
            Else
                ShowMsg(m_SaveDataError, m_MsgCaption)
            End If
        End If
 
    End Function
    ''' <summary>
    ''' Opens the slip's report in a non-modal window, passing the id and the system currency and
    ''' number formats. Any error is shown as a plain message box.
    ''' </summary>
    Private Sub ShowReport(ByVal Id As String)
        Try
            Dim clsr As New ClsReport
            Dim frm As FrmReport
            Dim myrpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            myrpt = clsr.InitReport(Application.StartupPath & "\Reports\NghiepVu\BHBT\rptOutMaintenance_Supplier.rpt", True)
            clsr.SetParameter(myrpt, Id, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum)
            frm = New FrmReport
            frm.rpt.ReportSource = myrpt
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region " Events "

    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key

            ' Saves and closes only when SaveData succeeds.
            Case "btnSaveClose"
                If SaveData() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            ' After a successful save, an edited slip closes the form; a new one (txtSID still
            ' empty) clears it for the next entry.
            Case "btnSave"
                If SaveData() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    If txtSID.Text <> "" Then
                        Me.Close()
                    Else
                        ClearInfo()
                    End If
                End If

            ' Printing needs a saved slip id.
            Case "btnPrint"
                If txtSID.Text <> "" Then
                    ShowReport(txtSID.Text)
                End If

            Case "btnExit"
                Me.Close()
        End Select

    End Sub

    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ModMain.FilterOwnerCombo_CloseUp(cbo, "")
    End Sub

    ''' <summary>
    ''' Hides every column except the name and the object code, then sizes both to fit.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If Not fcboObjet Then Exit Sub
        fcboObjet = False

        If cboObject.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 80

        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)

    End Sub
    Private Sub cboEmpReceice_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpReceice.AfterCloseUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ModMain.FilterOwnerCombo_CloseUp(cbo, "")
    End Sub

    ''' <summary>
    ''' Runs on every layout, unlike the other combos, and shows only the name and employee code.
    ''' </summary>
    Private Sub cboEmpReceice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpReceice.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    Private Sub cboChungTu_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChungTu.AfterCloseUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ModMain.FilterOwnerCombo_CloseUp(cbo, "")
    End Sub
    ''' <summary>
    ''' Shows only the document number column.
    ''' </summary>
    Private Sub cboChungTu_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboChungTu.InitializeLayout
        If fcboChungTu Then Exit Sub

        fcboChungTu = True
        

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("NumberId").Hidden = False

    End Sub
    ''' <summary>
    ''' Only a new slip gets a new number, and only when the calendar day changes. The dates are
    ''' compared as "dd/MM/yyyy" text, so a change of time alone is ignored.
    ''' </summary>
    Private Sub dtDaymonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDaymonth.ValueChanged
        If txtSID.Text = "" AndAlso Format(dtValueOLD, "dd/MM/yyyy") <> Format(dtDaymonth.Value, "dd/MM/yyyy") Then
            dtValueOLD = dtDaymonth.Value

            getNumberID()

        End If
    End Sub


    ''' <summary>
    ''' Enter is passed through untouched; other keys go to the shared filter, and a key it zeroes
    ''' is swallowed.
    ''' </summary>
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Int16
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Escape clears the text and filter and closes the list. Enter or Tab closes it and moves to
    ''' the grid. Any other key opens the list with the caret at the end, and editing keys refilter
    ''' it; navigation keys leave the filter as it is.
    ''' </summary>
    Private Sub cboChungTu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboChungTu.KeyUp
        Dim combo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Escape Then
            combo.Text = ""
            ModMain.FilterOwnerCombo(combo, "")
            If combo.IsDroppedDown Then
                combo.ToggleDropdown()
            End If
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then

            If combo.IsDroppedDown Then
                combo.ToggleDropdown()
            End If
            grid.Focus()
        Else
            If Not combo.IsDroppedDown Then
                combo.ToggleDropdown()
                With combo.Textbox
                    .SelectionStart = .Text.Length
                End With
            End If
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Delete
                    ModMain.FilterOwnerCombo(combo, "")

                Case System.Windows.Forms.Keys.Escape
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    ModMain.FilterOwnerCombo(combo, "")
            End Select


        End If

    End Sub
    ''' <summary>
    ''' Reloads the grid from the newly chosen document, but only after setup, so combo filling
    ''' during load does not overwrite the grid.
    ''' </summary>
    Private Sub cboChungTu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChungTu.ValueChanged
        If fPageLoad Then
            LoadProduct()
        End If
    End Sub
 
    Private Sub cboObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Enter
        Me.cboObject.Textbox.SelectAll()
    End Sub
    ''' <summary>
    ''' Enter sends a Tab so that focus follows the tab order. Tab only closes the list. Other keys
    ''' open it, and Escape clears the text before refiltering.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        Dim combo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)

        If e.KeyCode = Keys.Tab Then
            If combo.IsDroppedDown Then
                combo.ToggleDropdown()
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            SendKeys.Send(vbTab)
        Else
            If Not combo.IsDroppedDown Then
                combo.ToggleDropdown()
            End If

            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Delete
                    ModMain.FilterOwnerCombo(combo, "")

                Case System.Windows.Forms.Keys.Escape
                    combo.Text = ""
                    ModMain.FilterOwnerCombo(combo, "")

                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    ModMain.FilterOwnerCombo(combo, "")
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Every object change, including changes made from code, refreshes the document list and
    ''' clears its selection.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        LoadChungTuTiepNhan()
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the grid layout editor for this form. It runs alongside the shared GridKeyDown2
    ''' handler added in Load.
    ''' </summary>
    Private Sub grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then

            Dim frm As New FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            frm.ShowDialog()

        End If
    End Sub
    ''' <summary>
    ''' Same key handling as cboChungTu, except that Enter or Tab moves focus on to cboChungTu,
    ''' giving the order employee, document, grid.
    ''' </summary>
    Private Sub cboEmpReceice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmpReceice.KeyUp
        Dim combo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Escape Then
            combo.Text = ""
            ModMain.FilterOwnerCombo(combo, "")
            If combo.IsDroppedDown Then
                combo.ToggleDropdown()
            End If
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then

            If combo.IsDroppedDown Then
                combo.ToggleDropdown()
            End If
            cboChungTu.Focus()
        Else
            If Not combo.IsDroppedDown Then
                combo.ToggleDropdown()
                With combo.Textbox
                    .SelectionStart = .Text.Length
                End With
            End If
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Delete
                    ModMain.FilterOwnerCombo(combo, "")

                Case System.Windows.Forms.Keys.Escape
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    ModMain.FilterOwnerCombo(combo, "")
            End Select


        End If
    End Sub
#End Region

End Class
