' Event handlers on the configuration form for three jobs: marking rows in Grid1, picking or
' clearing images in nine picture boxes, and switching each image source between a URL box, a
' dropdown list or a background picture. In Grid1, a Space key press toggles the isSelect cell and
' carries the value between parent and child rows, while Ctrl+Z opens a grid formatting dialog.
' The image buttons and the double-clicks on each picture box all pass their target box to
' OpenImage. For the main, DM and KH groups, CheckedChanged and Click handlers both set ReadOnly
' and Visible on the same three controls. The Click handlers run the same branch whichever radio
' raised them, and they also set back colours and activate the list's first row.
Imports Vs = TorbeVia.Ulti
Imports TorbeVia.Desktop.IReport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win
Partial Public Class frmMyDeskConfig
    Inherits System.Windows.Forms.Form
#Region "UltraGrid1 Selection"

    ''' <summary>
    ''' Handles Grid1.MouseDown; the result is reported through fExit. It only ever sets fExit to
    ''' True, so the caller must pass it in as False. A point over no grid element returns without
    ''' touching fExit.
    ''' </summary>
    Private Sub Grid1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid1.MouseDown
        ' Hit-tests the grid's root UI element at the mouse position to find the deepest element
        ' under the cursor.
        Dim IU As Infragistics.Win.UIElement = CType(Me.Grid1.DisplayLayout.UIElement, Infragistics.Win.UIElement).ElementFromPoint(e.Location)

        If IU Is Nothing Then Exit Sub

        ' GetContext looks for the row that owns the element, so a click on a cell or row selector
        ' gives that row, and a header or scrollbar area gives Nothing.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(IU.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)

        ' A click is flagged when no row was found, when the row is not a data row (such as a
        ' group-by row), or when its index is -1.
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then fExit = True
    End Sub

    ''' <summary>
    ''' Handles two shortcuts: Ctrl+Z opens the grid formatting dialog, and Space toggles the
    ''' isSelect checkbox of the active row.
    ''' </summary>
    Private Sub Grid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid1.KeyDown
        ' Both operands are Boolean, so the non-short-circuit And gives the same result as AndAlso
        ' here.
        If e.Control And e.KeyCode = Keys.Z Then
            ' Passes the form name, the grid and m_Lang to the dialog, which is shown modally; the
            ' method returns once it closes.
            Dim frmF As Vs.FrmFormatUltraGrid = New Vs.FrmFormatUltraGrid(Me.Name, Grid1, m_Lang)
            frmF.ShowDialog()
            Exit Sub
        End If


        If e.KeyCode = Keys.Space Then
            ' Nothing is toggled when no row is active or the active row has index -1.
            If Me.Grid1.ActiveRow Is Nothing Then Exit Sub
            If Me.Grid1.ActiveRow.Index = -1 Then Exit Sub
            ' Commits any pending edit on the row first, so the isSelect value read next is the
            ' one the user sees.
            Me.Grid1.ActiveRow.Update()
            ' Flips the flag: False becomes True, and True becomes False.
            If Not Me.Grid1.ActiveRow Is Nothing AndAlso CType(Me.Grid1.ActiveRow.Cells("isSelect").Value, Boolean) = False Then
                Me.Grid1.ActiveRow.Cells("isSelect").Value = True
            Else
                Me.Grid1.ActiveRow.Cells("isSelect").Value = False
            End If
            ' A row with child bands is treated as a parent: its new isSelect value is copied to
            ' every row of its first child band, so checking a parent checks all its children.
            If Not Me.Grid1.ActiveRow.ChildBands Is Nothing Then
                For Each chileRow As UltraGridRow In Grid1.ActiveRow.ChildBands(0).Rows
                    chileRow.Cells("isSelect").Value = CType(Me.Grid1.ActiveRow.Cells("isSelect").Value, Boolean)
                    ' Each child row is committed right after its cell is set, so the cascade
                    ' reaches the data source row by row.
                    chileRow.Update()
                Next
            Else
                ' A row without child bands is treated as a child. Checking it also checks its
                ' parent, but unchecking it leaves the parent as it was, so a parent can stay
                ' checked with no child checked.
                If CType(Me.Grid1.ActiveRow.Cells("isSelect").Value, Boolean) = True Then
                    Me.Grid1.ActiveRow.ParentRow.Cells("isSelect").Value = True
                End If
            End If

        End If

    End Sub

#End Region

#Region " Xoa Add Image "
    ''' <summary>
    ''' One handler serves nine buttons and picks the target by reference identity on sender:
    ''' T_AddPic1 maps to pic, and T_Select1 to T_Select8 map in order to picDM, picKH, picMH,
    ''' picBH, picNV, picTT, picBC and picHT. Any other sender does nothing.
    ''' </summary>
    Private Sub T_AddPic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddPic1.Click, T_Select1.Click, T_Select2.Click, T_Select3.Click, T_Select4.Click, T_Select5.Click, T_Select6.Click, T_Select7.Click, T_Select8.Click
        If sender Is T_AddPic1 Then
            OpenImage(Me.pic)

        ElseIf sender Is T_Select1 Then
            OpenImage(Me.picDM)
        ElseIf sender Is T_Select2 Then
            OpenImage(Me.picKH)
        ElseIf sender Is T_Select3 Then
            OpenImage(Me.picMH)
        ElseIf sender Is T_Select4 Then
            OpenImage(Me.picBH)
        ElseIf sender Is T_Select5 Then
            OpenImage(Me.picNV)
        ElseIf sender Is T_Select6 Then
            OpenImage(Me.picTT)
        ElseIf sender Is T_Select7 Then
            OpenImage(Me.picBC)
        ElseIf sender Is T_Select8 Then
            OpenImage(Me.picHT)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the add handler with the same button-to-box order: T_DeletePic1 clears pic, and
    ''' T_Del1 to T_Del8 clear picDM to picHT by setting Image to Nothing.
    ''' </summary>
    Private Sub T_DeletePic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DeletePic1.Click, T_Del1.Click, T_Del2.Click, T_Del3.Click, T_Del4.Click, T_Del5.Click, T_Del6.Click, T_Del7.Click, T_Del8.Click
        If sender Is T_DeletePic1 Then
            Me.pic.Image = Nothing
        ElseIf sender Is T_Del1 Then
            Me.picDM.Image = Nothing
        ElseIf sender Is T_Del2 Then
            Me.picKH.Image = Nothing
        ElseIf sender Is T_Del3 Then
            Me.picMH.Image = Nothing
        ElseIf sender Is T_Del4 Then
            Me.picBH.Image = Nothing
        ElseIf sender Is T_Del5 Then
            Me.picNV.Image = Nothing
        ElseIf sender Is T_Del6 Then
            Me.picTT.Image = Nothing
        ElseIf sender Is T_Del7 Then
            Me.picBC.Image = Nothing
        ElseIf sender Is T_Del8 Then
            Me.picHT.Image = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Double-clicking a picture box does the same as its select button. Each of the nine
    ''' DoubleClick handlers here passes its own box to OpenImage.
    ''' </summary>
    Private Sub pic_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic.DoubleClick
        OpenImage(Me.pic)
    End Sub
    Private Sub picDM_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDM.DoubleClick
        OpenImage(Me.picDM)
    End Sub
    Private Sub picKH_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picKH.DoubleClick
        OpenImage(Me.picKH)
    End Sub
    Private Sub picMH_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMH.DoubleClick
        OpenImage(Me.picMH)
    End Sub
    Private Sub picBH_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBH.DoubleClick
        OpenImage(Me.picBH)
    End Sub
    Private Sub picNV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNV.DoubleClick
        OpenImage(Me.picNV)
    End Sub
    Private Sub picTT_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTT.DoubleClick
        OpenImage(Me.picTT)
    End Sub
    Private Sub picBC_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBC.DoubleClick
        OpenImage(Me.picBC)
    End Sub
    Private Sub picHT_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHT.DoubleClick
        OpenImage(Me.picHT)
    End Sub
#End Region

#Region " Xoa UltraGrid "

#Region " Su kien Load "


    ''' <summary>
    ''' Shows only the s_Name column in the dropdown. The layout is left untouched while no data
    ''' source is bound, for example during design-time initialization.
    ''' </summary>
    Private Sub cboList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboList.InitializeLayout
        If Me.cboList.DataSource Is Nothing Then Exit Sub
        ' Hides every column in the first band before the single name column is shown again.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' Must come after the loop, which would otherwise hide it again. The name is looked up by
        ' key, so the bound data must have a column called s_Name.
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    ''' <summary>
    ''' Same layout rule as cboList, applied to the DM dropdown.
    ''' </summary>
    Private Sub cboDMList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboDMList.InitializeLayout
        If Me.cboDMList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    ''' <summary>
    ''' Same layout rule applied to the KH dropdown; the handlers below repeat it for the MH, BH,
    ''' NV, TT, BC and HT dropdowns.
    ''' </summary>
    Private Sub cboKHList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboKHList.InitializeLayout
        If Me.cboKHList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cboMHList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMHList.InitializeLayout
        If Me.cboMHList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cboBHList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBHList.InitializeLayout
        If Me.cboBHList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cboNVList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNVList.InitializeLayout
        If Me.cboNVList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cboTTList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboTTList.InitializeLayout
        If Me.cboTTList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    ''' <summary>
    ''' The BC dropdown gets the same hide-all-then-show-s_Name rule.
    ''' </summary>
    Private Sub cboBCList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBCList.InitializeLayout
        If Me.cboBCList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

    End Sub
    ''' <summary>
    ''' The HT dropdown gets the same rule.
    ''' </summary>
    Private Sub cboHTList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboHTList.InitializeLayout
        If Me.cboHTList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

#End Region

#Region " CheckChanged "
    ''' <summary>
    ''' URL mode makes the URL text box editable, hides the picture and locks the list.
    ''' CheckedChanged also fires when the radio is unchecked, and then every value inverts: the URL
    ''' box locks, the picture shows and the list becomes editable, until the newly checked radio's
    ''' handler sets its own state.
    ''' </summary>
    Private Sub radURL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radURL.CheckedChanged

        Me.txtURL.ReadOnly = Not radURL.Checked
        pic.Visible = Not radURL.Checked
        cboList.ReadOnly = radURL.Checked

    End Sub
    ''' <summary>
    ''' DM counterpart of the URL-mode rule.
    ''' </summary>
    Private Sub radDMURL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMURL.CheckedChanged
        Me.txtDMURL.ReadOnly = Not radDMURL.Checked
        Me.picDM.Visible = Not radDMURL.Checked
        Me.cboDMList.ReadOnly = radDMURL.Checked
    End Sub
    ''' <summary>
    ''' KH counterpart of the URL-mode rule.
    ''' </summary>
    Private Sub radKHURL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKHURL.CheckedChanged
        Me.txtKHURL.ReadOnly = Not radKHURL.Checked
        Me.picKH.Visible = Not radKHURL.Checked
        Me.cboKHList.ReadOnly = radKHURL.Checked
    End Sub

#End Region

#Region " ListDisplay "
    ''' <summary>
    ''' List mode makes the dropdown editable and locks the URL box, with the picture hidden. On
    ''' uncheck the values invert in the same way as in URL mode.
    ''' </summary>
    Private Sub radListDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radListDisplay.CheckedChanged
        Me.cboList.ReadOnly = Not radListDisplay.Checked
        Me.pic.Visible = Not radListDisplay.Checked
        Me.txtURL.ReadOnly = radListDisplay.Checked
    End Sub
    ''' <summary>
    ''' DM counterpart of list mode; it is wired to radDMList despite the method's name.
    ''' </summary>
    Private Sub radDMListDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMList.CheckedChanged
        Me.cboDMList.ReadOnly = Not radDMList.Checked
        Me.picDM.Visible = Not radDMList.Checked
        Me.txtDMURL.ReadOnly = radDMList.Checked
    End Sub
    ''' <summary>
    ''' KH counterpart of list mode.
    ''' </summary>
    Private Sub radKHList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKHList.CheckedChanged
        Me.cboKHList.ReadOnly = Not radKHList.Checked
        Me.picKH.Visible = Not radKHList.Checked
        Me.txtKHURL.ReadOnly = radKHList.Checked
    End Sub

#End Region

#Region " Background Display "
    ''' <summary>
    ''' Background mode shows the picture and locks both the URL box and the list. When this radio
    ''' is unchecked, both become editable and the picture hides for a moment, until the other
    ''' radio's handler narrows this down again.
    ''' </summary>
    Private Sub radBackgroundDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBackgroundDisplay.CheckedChanged
        Me.pic.Visible = radBackgroundDisplay.Checked
        Me.txtURL.ReadOnly = radBackgroundDisplay.Checked
        Me.cboList.ReadOnly = radBackgroundDisplay.Checked
    End Sub
    ''' <summary>
    ''' DM counterpart of background mode; it is wired to radDMBackground.
    ''' </summary>
    Private Sub radDMBackgroundDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMBackground.CheckedChanged
        Me.picDM.Visible = radDMBackground.Checked
        Me.txtDMURL.ReadOnly = radDMBackground.Checked
        Me.cboDMList.ReadOnly = radDMBackground.Checked
    End Sub
    ''' <summary>
    ''' KH counterpart of background mode.
    ''' </summary>
    Private Sub radKHBackground_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKHBackground.CheckedChanged
        Me.picKH.Visible = radKHBackground.Checked
        Me.txtKHURL.ReadOnly = radKHBackground.Checked
        Me.cboKHList.ReadOnly = radKHBackground.Checked
    End Sub

#End Region

#Region " Change Tab "
    ''' <summary>
    ''' Rebuilds the whole group's state from whichever of the three radios is checked, not from
    ''' sender, so radURL_Click, radListDisplay_Click and radBackgroundDisplay_Click give identical
    ''' results. The checks run in order URL, list, background, and the first checked radio wins.
    ''' </summary>
    Private Sub radURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radURL.Click
        If radURL.Checked = True Then
            Me.pic.Visible = False
            Me.cboList.ReadOnly = True
            Me.txtURL.ReadOnly = False

            ' A locked control gets a Transparent back colour. Color.Empty leaves the editable
            ' control's back colour unset, so its default colour shows and the user can tell which
            ' input is active.
            Me.cboList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Empty
        ElseIf radListDisplay.Checked = True Then
            Me.pic.Visible = False
            Me.cboList.ReadOnly = False
            Me.txtURL.ReadOnly = True

            Me.cboList.Appearance.BackColor = System.Drawing.Color.Empty
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Transparent

            ' Entering list mode activates the first row so the dropdown has a current selection;
            ' the count guard skips this when the list is empty.
            If Me.cboList.Rows.Count > 0 Then
                Me.cboList.Rows(0).Activate()
            End If
        ElseIf radBackgroundDisplay.Checked = True Then
            ' In background mode both inputs are locked and faded, and only the picture is
            ' visible.
            Me.pic.Visible = True
            Me.cboList.ReadOnly = True
            Me.txtURL.ReadOnly = True
            Me.cboList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same body as radURL_Click, wired to the list radio's Click event.
    ''' </summary>
    Private Sub radListDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radListDisplay.Click
        If radURL.Checked = True Then
            Me.pic.Visible = False
            Me.cboList.ReadOnly = True
            Me.txtURL.ReadOnly = False

            Me.cboList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Empty
        ElseIf radListDisplay.Checked = True Then
            Me.pic.Visible = False
            Me.cboList.ReadOnly = False
            Me.txtURL.ReadOnly = True

            Me.cboList.Appearance.BackColor = System.Drawing.Color.Empty
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Transparent

            If Me.cboList.Rows.Count > 0 Then
                Me.cboList.Rows(0).Activate()
            End If
        ElseIf radBackgroundDisplay.Checked = True Then
            Me.pic.Visible = True
            Me.cboList.ReadOnly = True
            Me.txtURL.ReadOnly = True
            Me.cboList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same body again, wired to the background radio's Click event.
    ''' </summary>
    Private Sub radBackgroundDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBackgroundDisplay.Click
        If radURL.Checked = True Then
            Me.pic.Visible = False
            Me.cboList.ReadOnly = True
            Me.txtURL.ReadOnly = False

            Me.cboList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Empty
        ElseIf radListDisplay.Checked = True Then
            Me.pic.Visible = False
            Me.cboList.ReadOnly = False
            Me.txtURL.ReadOnly = True

            Me.cboList.Appearance.BackColor = System.Drawing.Color.Empty
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Transparent

            If Me.cboList.Rows.Count > 0 Then
                Me.cboList.Rows(0).Activate()
            End If
        ElseIf radBackgroundDisplay.Checked = True Then
            Me.pic.Visible = True
            Me.cboList.ReadOnly = True
            Me.txtURL.ReadOnly = True
            Me.cboList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtURL.Appearance.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' DM version of the group rebuild. It reads radDMURL, radDMList and radDMBackground in that
    ''' order and sets picDM, cboDMList and txtDMURL to match.
    ''' </summary>
    Private Sub radDMURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMURL.Click
        If radDMURL.Checked = True Then
            Me.picDM.Visible = False
            Me.cboDMList.ReadOnly = True
            Me.txtDMURL.ReadOnly = False

            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Empty
        ElseIf radDMList.Checked = True Then
            Me.picDM.Visible = False
            Me.cboDMList.ReadOnly = False
            Me.txtDMURL.ReadOnly = True

            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Empty
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Transparent

            ' Activates the first DM list row only when the list has at least one row.
            If Me.cboDMList.Rows.Count > 0 Then
                Me.cboDMList.Rows(0).Activate()
            End If
        ElseIf radDMBackground.Checked = True Then
            Me.picDM.Visible = True
            Me.cboDMList.ReadOnly = True
            Me.txtDMURL.ReadOnly = True
            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Identical to radDMURL_Click; wired to radDMList.Click.
    ''' </summary>
    Private Sub radDMList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMList.Click
        If radDMURL.Checked = True Then
            Me.picDM.Visible = False
            Me.cboDMList.ReadOnly = True
            Me.txtDMURL.ReadOnly = False

            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Empty
        ElseIf radDMList.Checked = True Then
            Me.picDM.Visible = False
            Me.cboDMList.ReadOnly = False
            Me.txtDMURL.ReadOnly = True

            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Empty
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Transparent

            If Me.cboDMList.Rows.Count > 0 Then
                Me.cboDMList.Rows(0).Activate()
            End If
        ElseIf radDMBackground.Checked = True Then
            Me.picDM.Visible = True
            Me.cboDMList.ReadOnly = True
            Me.txtDMURL.ReadOnly = True
            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Identical to radDMURL_Click; wired to radDMBackground.Click.
    ''' </summary>
    Private Sub radDMBackgroundDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMBackground.Click
        If radDMURL.Checked = True Then
            Me.picDM.Visible = False
            Me.cboDMList.ReadOnly = True
            Me.txtDMURL.ReadOnly = False

            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Empty
        ElseIf radDMList.Checked = True Then
            Me.picDM.Visible = False
            Me.cboDMList.ReadOnly = False
            Me.txtDMURL.ReadOnly = True

            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Empty
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Transparent

            If Me.cboDMList.Rows.Count > 0 Then
                Me.cboDMList.Rows(0).Activate()
            End If
        ElseIf radDMBackground.Checked = True Then
            Me.picDM.Visible = True
            Me.cboDMList.ReadOnly = True
            Me.txtDMURL.ReadOnly = True
            Me.cboDMList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtDMURL.Appearance.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' KH version of the group rebuild. It reads radKHURL, radKHList and radKHBackground in order
    ''' and sets picKH, cboKHList and txtKHURL to match.
    ''' </summary>
    Private Sub radKHURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKHURL.Click
        If radKHURL.Checked = True Then
            Me.picKH.Visible = False
            Me.cboKHList.ReadOnly = True
            Me.txtKHURL.ReadOnly = False

            Me.cboKHList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtKHURL.Appearance.BackColor = System.Drawing.Color.Empty
        ElseIf radKHList.Checked = True Then
            Me.picKH.Visible = False
            Me.cboKHList.ReadOnly = False
            Me.txtKHURL.ReadOnly = True

            Me.cboKHList.Appearance.BackColor = System.Drawing.Color.Empty
            Me.txtKHURL.Appearance.BackColor = System.Drawing.Color.Transparent

            ' Activates the first KH list row only when the list is not empty.
            If Me.cboKHList.Rows.Count > 0 Then
                Me.cboKHList.Rows(0).Activate()
            End If
        ElseIf radKHBackground.Checked = True Then
            ' Background branch for KH: the picture is shown and both inputs are locked with
            ' transparent back colours.
            Me.picKH.Visible = True
            Me.cboKHList.ReadOnly = True
            Me.txtKHURL.ReadOnly = True
            Me.cboKHList.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.txtKHURL.Appearance.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub
#End Region

#End Region

End Class
