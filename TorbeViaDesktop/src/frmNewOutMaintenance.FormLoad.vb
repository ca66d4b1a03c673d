' Builds an outgoing maintenance record, either new, reloaded from storage or copied from an
' incoming maintenance document. The form's Load handler, LoadInfo and LoadFromInMaintenance fill
' the combos through LoadCombo and bind detail lists to the two grids. LoadProduct copies incoming
' detail lines into outgoing ones, and SubTotal recomputes each line total and the form total
' whenever a grid cell is committed. Because Load checks txtSID and cboObject.DataSource, setup
' done by LoadInfo or LoadFromInMaintenance before the form is shown is kept. The chosen store is
' saved to My.Settings on close and reselected by LoadCombo.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Ulti.ClsFormatUltraGrid
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmNewOutMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Error events from all the listed business objects end in the same message box, shown with
    ''' the form caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles bXuatkhac._errorRaise, b._errorRaise, bInc._errorRaise, clsp._errorRaise, bPro._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

#Region "Security"
    Private Sub Security()
        ' Copies the U, A and D rights of the logged-in user for function 162 into f_SecE, f_SecA
        ' and f_SecD.
        Dim M As MFuncRight = getPermitFunc(m_UIDLogin, 162)
        f_SecE = M.U
        f_SecA = M.A
        f_SecD = M.D
    End Sub
#End Region

    ''' <summary>
    ''' Sets fEdit before the form opens modally, then returns whatever sSelect holds after it
    ''' closes; the dialog result itself is discarded.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub frmNewOutMaintenance_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a non-empty store choice is saved, and LoadCombo reapplies it only if that store is
        ' still in the user's store list.
        If Not (cboStore.Value Is Nothing) Then
            My.Settings.Kho_BHSC = cboStore.Value
            My.Settings.Save()
        End If
    End Sub

    Private Sub frmNewOutMaintenance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetInfoTitle(Me)
        AddHandler grid.KeyDown, AddressOf GridKeyDown2
        AddHandler GridRep.KeyDown, AddressOf GridKeyDown2

        ' An empty txtSID and an unbound cboObject mean nothing has prepared the form, so the
        ' number and combos are loaded here. LoadInfo sets txtSID, so its values are kept.
        ' LoadFromInMaintenance leaves txtSID empty but has already bound cboObject, so only the
        ' date is reset to the server date.
        If txtSID.Text = "" Then
            dtDaymonth.Value = ngayserver()
            If cboObject.DataSource Is Nothing Then

                getNumberID()
                LoadCombo()
            End If

            
        End If

        ' A grid left unbound by earlier setup gets an empty typed list, so its band has the
        ' detail columns that grid_InitializeLayout refers to by key.
        If grid.DataSource Is Nothing Then
            grid.DataSource = New List(Of MPr_OutMaintenance_Detail)
        End If

        If GridRep.DataSource Is Nothing Then
            GridRep.DataSource = New List(Of MPr_OutMaintenance_Detail)
        End If

        ' Rights are read after loading, and fPageLoad is set last.
        Security()
        fPageLoad = True

    End Sub

   
    Private Sub grid_AfterCellUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' Every committed cell change recomputes all line totals and the form total.
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own delete prompt, so selected rows are removed without asking.
        e.DisplayPromptMsg = False
    End Sub

    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        Dim myActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        myActiveRow = grid.ActiveRow
        If myActiveRow Is Nothing Then
            Exit Sub
        End If
        If myActiveRow.Index = -1 Then
            Exit Sub
        End If
        ' Qty text that is not numeric or is negative becomes 1, and a number above the cell's
        ' OriginalValue is cut back to it. For example, with an original value of 3, typing 5
        ' gives 3 and typing -2 gives 1. Zero is left as typed. Empty text is left alone.
        Select Case grid.ActiveCell.Column.Key
            Case "Qty"
                If e.Cell.Text <> "" Then
                    If Not IsNumeric(e.Cell.Text) Then
                        e.Cell.Value = 1
                    Else
                        If e.Cell.Text < 0 Then
                            e.Cell.Value = 1
                        ElseIf CDbl(e.Cell.Text) > e.Cell.OriginalValue Then
                            e.Cell.Value = e.Cell.OriginalValue

                        End If

                    End If
                End If

            ' Price text that is not numeric or is negative becomes 0. For example, "abc" gives 0
            ' and -50 gives 0, while 0 and any positive amount stay as typed.
            Case "Price"
                If e.Cell.Text <> "" Then

                    If Not IsNumeric(e.Cell.Text) Then
                        e.Cell.Value = 0
                    Else
                        If e.Cell.Text < 0 Then
                            e.Cell.Value = 0
                        End If
                    End If

                End If

        End Select

    End Sub

    Private Sub grid_CellDataError(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim myActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        myActiveRow = grid.ActiveRow
        If myActiveRow Is Nothing OrElse myActiveRow.Index = -1 Then
            Exit Sub
        End If

        Dim fieldName As String = grid.ActiveCell.Column.Key
        ' The column's type is looked up by key in band 0. RaiseErrorEvent = False stops the
        ' grid's own error dialog. Text columns are simply blanked, while other types show the
        ' message and restore the value held before the edit.
        Dim sDataType As String = grid.DisplayLayout.Bands(0).Columns(fieldName).DataType.ToString
        e.RaiseErrorEvent = False
        Select Case sDataType
            Case "System.String"
                grid.ActiveCell.Value = ""
            Case Else
                ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
                e.RestoreOriginalValue = True

        End Select

    End Sub

    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' fGrid makes the layout run only on the first InitializeLayout. Later rebinding from
        ' ClearInfo, LoadProduct or LoadInfo keeps these settings.
        If fGrid Then Exit Sub
        fGrid = True
        With e.Layout.Bands(0)
            .Override.RowSelectorWidth = 20
        End With

        grid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        e.Layout.Bands(0).Columns("ProCode").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("ProName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("Unit").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit

        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        ' DropDownValidate with an always-shown button makes DVSC a dropdown column whose typed
        ' value is checked against its list.
        e.Layout.Bands(0).Columns("DVSC").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        e.Layout.Bands(0).Columns("DVSC").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

    End Sub

    Private Sub getNumberID()
        ' The number is requested for the date in dtDaymonth, so callers set the date first.
        ' Element 0 goes to txtNumID and element 1 to txtDateID.
        Dim arrData() As String = clsp.getNumberID(BPublic.TypeNumber.OutMaintenance, dtDaymonth.Value)
        txtNumID.Text = arrData(0)
        txtDateID.Text = arrData(1)
    End Sub

    ''' <summary>
    ''' The date is reset before getNumberID, and txtSID is cleared before LoadChungTuTiepNhan,
    ''' because both the number and the document list depend on those values.
    ''' </summary>
    Private Sub ClearInfo()
        txtTotal.Text = "0"
        dtDaymonth.Value = ngayserver()
        getNumberID()
        txtSID.Text = ""
        LoadChungTuTiepNhan()
        grid.DataSource = New List(Of MPr_OutMaintenance_Detail)
        GridRep.DataSource = New List(Of MPr_OutMaintenance_Detail)
        txtNote.Text = ""
    End Sub

    Private Sub LoadObject()
        Dim bO As New BObject
        ' The object list is filtered by txtSID. For a new record, the first row is activated as
        ' the default.
        Dim dt As DataTable = bO.getListInBHBT(txtSID.Text)
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = dt
        If txtSID.Text = "" Then
            If cboObject.Rows.Count > 0 Then cboObject.Rows(0).Activate()
        End If
    End Sub

    Private Sub LoadProduct()
        Dim ObjectId As String = ""
        ' With no document selected, an empty id is passed to getInfo.
        If Not cboChungTu.Value Is Nothing Then

            ObjectId = cboChungTu.Value
        End If

        Dim biv As New B_InMaintenance
        Dim lstD_Out As New List(Of MPr_OutMaintenance_Detail)
        Dim M_In As IList(Of MPr_InMaintenance_Detail) = biv.getInfo(ObjectId, True).arrDetail
        ' Each incoming line becomes a new outgoing line with blank s_ID and OutMaintenanceId, and
        ' InMaintenanceId pointing back at the source line. A line with a DVSC also gets ChiphiNV
        ' from the product's m_UnitPurchase. With no incoming lines, the grid gets an empty list.
        If M_In.Count > 0 Then
            For Each M_D As MPr_InMaintenance_Detail In M_In
                Dim M_D_Out As New MPr_OutMaintenance_Detail

                M_D_Out.s_ID = ""

                M_D_Out.OutMaintenanceId = ""
                M_D_Out.InMaintenanceId = M_D.s_ID
                M_D_Out.ProductId = M_D.ProductId
                M_D_Out.Unit = M_D.Unit
                M_D_Out.Exchange = M_D.Exchange
                M_D_Out.Qty = M_D.Qty
                M_D_Out.Price = M_D.Price
                M_D_Out.Note = M_D.Note
                M_D_Out.Ordinal = M_D.Ordinal
                M_D_Out.ProCode = M_D.ProCode
                M_D_Out.ProName = M_D.ProName
                M_D_Out.SerialNo = M_D.SerialNo
                M_D_Out.Imei = M_D.Imei
                M_D_Out.DVSC = M_D.DVSC
                M_D_Out.sError = M_D.sError
                M_D_Out.tinhphi = M_D.tinhphi
                M_D_Out.phukien = M_D.phukien
                M_D_Out.nhanviensua = M_D.nhanviensua

                If M_D_Out.DVSC <> "" Then
                    Dim m_pro As MProduct = bPro.DonGiaDVSC(M_D_Out.DVSC)
                    M_D_Out.ChiphiNV = m_pro.m_UnitPurchase
                End If


                lstD_Out.Add(M_D_Out)
            Next
            grid.DataSource = lstD_Out
            grid.Rows.Refresh(RefreshRow.ReloadData)

        Else
            grid.DataSource = New List(Of MPr_OutMaintenance_Detail)
        End If


        SubTotal()
    End Sub

    Private Sub SubTotal()
        ' UpdateData pushes any pending cell edit into the list before it is read. Only lines with
        ' tinhphi are charged. For example, Qty 2 and Price 150000 give a Total of 300000, or 0
        ' when tinhphi is False. The sum is shown with m_strFormatCur.
        grid.UpdateData()
        Dim lst As IList(Of MPr_OutMaintenance_Detail) = grid.DataSource
        Dim tt As Double = 0
        If Not lst Is Nothing Then
            For Each M_D As MPr_OutMaintenance_Detail In lst
                If M_D.tinhphi Then
                    M_D.Total = M_D.Qty * M_D.Price
                Else
                    M_D.Total = 0
                End If
                tt += M_D.Total
            Next
            grid.Rows.Refresh(RefreshRow.ReloadData)
        End If

        txtTotal.Text = Format(tt, m_strFormatCur)
    End Sub
    Private Sub LoadChungTuTiepNhan()
        Dim ObjectId As String = ""
        If Not cboObject.Value Is Nothing Then
            ObjectId = cboObject.Value
        End If


        Dim bIM As New B_InMaintenance
        ' Lists the incoming documents for the selected object, filtered by txtSID. The value is
        ' then cleared, so no document starts selected.
        Dim dt As DataTable = bIM.getListByObjectId(ObjectId, txtSID.Text)

        cboChungTu.ValueMember = "s_ID"
        cboChungTu.DisplayMember = "NumberId"
        cboChungTu.DataSource = dt
        cboChungTu.Value = Nothing

    End Sub
    Public Sub LoadCombo()

        LoadObject()

        'load employees
        Dim dt As DataTable
        Dim bEm As New BEmployees

        dt = bEm.getList(False)

        cboEmpReceice.ValueMember = "s_ID"
        cboEmpReceice.DisplayMember = "s_Name"
        cboEmpReceice.DataSource = dt
        If txtSID.Text = "" Then
            If cboEmpReceice.Rows.Count > 0 Then cboEmpReceice.Rows(0).Activate()
        End If

        'LoadProduct group
        Dim bPGroup As New BProductGroup
        Dim dtGroup As DataTable
        ' A first row with an empty s_ID and the m_SelectAll text is added and activated as the
        ' group default.
        dtGroup = bPGroup.getList
        If Not IsNothing(dtGroup) Then
            Dim rAll As DataRow = dtGroup.NewRow
            rAll("s_ID") = ""
            rAll("s_Name") = m_SelectAll
            dtGroup.Rows.InsertAt(rAll, 0)
        End If
        cboGroup.ValueMember = "s_ID"
        cboGroup.DisplayMember = "s_Name"
        cboGroup.DataSource = dtGroup
        cboGroup.Rows(0).Activate()

        'kho 
        Dim dtStore As DataTable = getListStoreForUser()
        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"
        cboStore.DataSource = dtStore
        If Not My.Settings.Kho_BHSC = "" Then


            ' Single quotes in the saved id are doubled so they don't end the quoted value in the
            ' DataTable.Select filter. An id that is not in the list falls back to the first
            ' store.
            If dtStore.Select("s_ID='" & My.Settings.Kho_BHSC.Replace("'", "''") & "'").Length > 0 Then
                cboStore.Value = My.Settings.Kho_BHSC
            Else
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
            End If

        Else


            If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True

        End If
    End Sub

    Public Sub LoadInfo(ByVal id As String)
        ' An empty s_ID leaves the form unchanged. txtSID is set before LoadCombo, so the object
        ' and employee lists are loaded with this record's id.
        Dim m As M_OutMaintenance = b.getInfo(id)
        If Not m.s_ID = "" Then
            tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            txtSID.Text = m.s_ID

            LoadCombo()
            cboObject.Value = m.ObjectId

            ' The number is split back into its two boxes only when NumberId has exactly one "-".
            ' For example, "X-Y" gives "X" and "Y". Any other shape leaves both boxes as they
            ' were.
            Dim arrNum() As String = m.NumberId.Split("-")
            If arrNum.Length = 2 Then
                txtNumID.Text = arrNum(0).ToString()
                txtDateID.Text = arrNum(1).ToString()
            End If

            dtDaymonth.Value = m.DayMonth
            ChTM.Checked = m.IsCash
            txtTotal.Text = Format(m.Total, m_strFormatCur)


            cboChungTu.Value = m.InMaintenanceId
            ' The object and source document are locked, because the lines already saved depend on
            ' them.
            LinkObject.Enabled = False
            cboObject.Enabled = False
            cboChungTu.Enabled = False
            cboEmpReceice.Value = m.EmpId

            txtNote.Text = m.Note
            txtCreator.Text = m.UCreate
            ' Dates are shown day-first with a 12-hour clock and AM/PM marker.
            txtDateCreate.Text = m.dtCreate.ToString("dd/MM/yyyy hh:mm tt")
            txtEditor.Text = m.UEdit
            txtDateEdit.Text = m.dtEdit.ToString("dd/MM/yyyy hh:mm tt")

            ' The grids are bound directly to the record's arrDetail and arrDetailRep lists.
            grid.DataSource = m.arrDetail
            GridRep.DataSource = m.arrDetailRep

        End If
    End Sub
    Public Sub LoadFromInMaintenance(ByVal ObjectId As String, ByVal InMaintenanceId As String)

        ' Order matters: the date comes before getNumberID, the combos are bound before their
        ' values are assigned, and LoadProduct runs last because it reads cboChungTu.Value.
        dtDaymonth.Value = ngayserver()
        getNumberID()
        LoadCombo()

        cboObject.Value = ObjectId

        cboChungTu.Value = InMaintenanceId

        LoadProduct()
        fPageLoad = True

    End Sub

End Class
