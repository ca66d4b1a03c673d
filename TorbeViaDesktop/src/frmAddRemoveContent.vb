' Lets the user tick which of eight groups apply, four in a left list and four in a right list,
' and reorder the rows within each list. Clicking a list or an Up/Down button keeps that list's
' pair of buttons enabled to match the selected row's position. The move routines swap row
' contents rather than row objects. OK reads the ticks back by each row's label, not its position,
' and hands the eight flags, in group order 1 to 8, to the opener through the hides delegate;
' Cancel just closes. Each list is expected to hold at least four rows.
Imports TorbeVia.Desktop.ModMain

Public Class frmAddRemoveContent
    ''' <summary>
    ''' Callback the opener must assign before OK is pressed. btnOk_Click invokes it directly, and
    ''' invoking a delegate field that is Nothing raises NullReferenceException.
    ''' </summary>
    Public hides As IsHiden
    ''' <summary>
    ''' Eight flags in group order: h1 to h4 for groups 1 to 4 from the left list, h5 to h8 for
    ''' groups 5 to 8 from the right list. GetValues takes the same parameter list.
    ''' </summary>
    Delegate Sub IsHiden(ByVal h1 As Boolean, ByVal h2 As Boolean, ByVal h3 As Boolean, ByVal h4 As Boolean, ByVal h5 As Boolean, ByVal h6 As Boolean, ByVal h7 As Boolean, ByVal h8 As Boolean)

    ''' <summary>
    ''' Closes without calling hides, so the opener receives no flags and keeps whatever state it
    ''' already had.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Each flag starts False. A group whose row is unchecked, or whose label matches none of
        ' the expected texts, is therefore reported False, and the Else branches below only write
        ' False again.
        Dim gro1, gro2, gro3, gro4, gro5, gro6, gro7, gro8 As Boolean
        ' Rows are matched by their label text, not their index, because the move buttons shuffle
        ' labels between rows. Example: if the user moved "Nhóm 3" to the top of the left list and
        ' ticked it, row 0 carries that text and sets gro3, not gro1.
        If listLeft.Items.Item(0).Checked = True Then
            If listLeft.Items.Item(0).Text = "Nhóm 1" Then
                gro1 = True
            ElseIf listLeft.Items.Item(0).Text = "Nhóm 2" Then
                gro2 = True
            ElseIf listLeft.Items.Item(0).Text = "Nhóm 3" Then
                gro3 = True
            ElseIf listLeft.Items.Item(0).Text = "Nhóm 4" Then
                gro4 = True
            End If
        Else
            If listLeft.Items.Item(0).Text = "Nhóm 1" Then
                gro1 = False
            ElseIf listLeft.Items.Item(0).Text = "Nhóm 2" Then
                gro2 = False
            ElseIf listLeft.Items.Item(0).Text = "Nhóm 3" Then
                gro3 = False
            ElseIf listLeft.Items.Item(0).Text = "Nhóm 4" Then
                gro4 = False
            End If
        End If
        If listLeft.Items.Item(1).Checked = True Then
            If listLeft.Items.Item(1).Text = "Nhóm 1" Then
                gro1 = True
            ElseIf listLeft.Items.Item(1).Text = "Nhóm 2" Then
                gro2 = True
            ElseIf listLeft.Items.Item(1).Text = "Nhóm 3" Then
                gro3 = True
            ElseIf listLeft.Items.Item(1).Text = "Nhóm 4" Then
                gro4 = True
            End If
        Else
            If listLeft.Items.Item(1).Text = "Nhóm 1" Then
                gro1 = False
            ElseIf listLeft.Items.Item(1).Text = "Nhóm 2" Then
                gro2 = False
            ElseIf listLeft.Items.Item(1).Text = "Nhóm 3" Then
                gro3 = False
            ElseIf listLeft.Items.Item(1).Text = "Nhóm 4" Then
                gro4 = False
            End If
        End If
        If listLeft.Items.Item(2).Checked = True Then
            If listLeft.Items.Item(2).Text = "Nhóm 1" Then
                gro1 = True
            ElseIf listLeft.Items.Item(2).Text = "Nhóm 2" Then
                gro2 = True
            ElseIf listLeft.Items.Item(2).Text = "Nhóm 3" Then
                gro3 = True
            ElseIf listLeft.Items.Item(2).Text = "Nhóm 4" Then
                gro4 = True
            End If
        Else
            If listLeft.Items.Item(2).Text = "Nhóm 1" Then
                gro1 = False
            ElseIf listLeft.Items.Item(2).Text = "Nhóm 2" Then
                gro2 = False
            ElseIf listLeft.Items.Item(2).Text = "Nhóm 3" Then
                gro3 = False
            ElseIf listLeft.Items.Item(2).Text = "Nhóm 4" Then
                gro4 = False
            End If
        End If
        If listLeft.Items.Item(3).Checked = True Then
            If listLeft.Items.Item(3).Text = "Nhóm 1" Then
                gro1 = True
            ElseIf listLeft.Items.Item(3).Text = "Nhóm 2" Then
                gro2 = True
            ElseIf listLeft.Items.Item(3).Text = "Nhóm 3" Then
                gro3 = True
            ElseIf listLeft.Items.Item(3).Text = "Nhóm 4" Then
                gro4 = True
            End If
        Else
            If listLeft.Items.Item(3).Text = "Nhóm 1" Then
                gro1 = False
            ElseIf listLeft.Items.Item(3).Text = "Nhóm 2" Then
                gro2 = False
            ElseIf listLeft.Items.Item(3).Text = "Nhóm 3" Then
                gro3 = False
            ElseIf listLeft.Items.Item(3).Text = "Nhóm 4" Then
                gro4 = False
            End If
        End If
        ' The right list is compared only against groups 5 to 8, so a left-list label found here
        ' would set no flag.
        If listRight.Items.Item(0).Checked = True Then
            If listRight.Items.Item(0).Text = "Nhóm 5" Then
                gro5 = True
            ElseIf listRight.Items.Item(0).Text = "Nhóm 6" Then
                gro6 = True
            ElseIf listRight.Items.Item(0).Text = "Nhóm 7" Then
                gro7 = True
            ElseIf listRight.Items.Item(0).Text = "Nhóm 8" Then
                gro8 = True
            End If
        Else
            If listRight.Items.Item(0).Text = "Nhóm 5" Then
                gro5 = False
            ElseIf listRight.Items.Item(0).Text = "Nhóm 6" Then
                gro6 = False
            ElseIf listRight.Items.Item(0).Text = "Nhóm 7" Then
                gro7 = False
            ElseIf listRight.Items.Item(0).Text = "Nhóm 8" Then
                gro8 = False
            End If
        End If
        If listRight.Items.Item(1).Checked = True Then
            If listRight.Items.Item(1).Text = "Nhóm 5" Then
                gro5 = True
            ElseIf listRight.Items.Item(1).Text = "Nhóm 6" Then
                gro6 = True
            ElseIf listRight.Items.Item(1).Text = "Nhóm 7" Then
                gro7 = True
            ElseIf listRight.Items.Item(1).Text = "Nhóm 8" Then
                gro8 = True
            End If
        Else
            If listRight.Items.Item(1).Text = "Nhóm 5" Then
                gro5 = False
            ElseIf listRight.Items.Item(1).Text = "Nhóm 6" Then
                gro6 = False
            ElseIf listRight.Items.Item(1).Text = "Nhóm 7" Then
                gro7 = False
            ElseIf listRight.Items.Item(1).Text = "Nhóm 8" Then
                gro8 = False
            End If
        End If
        If listRight.Items.Item(2).Checked = True Then
            If listRight.Items.Item(2).Text = "Nhóm 5" Then
                gro5 = True
            ElseIf listRight.Items.Item(2).Text = "Nhóm 6" Then
                gro6 = True
            ElseIf listRight.Items.Item(2).Text = "Nhóm 7" Then
                gro7 = True
            ElseIf listRight.Items.Item(2).Text = "Nhóm 8" Then
                gro8 = True
            End If
        Else
            If listRight.Items.Item(2).Text = "Nhóm 5" Then
                gro5 = False
            ElseIf listRight.Items.Item(2).Text = "Nhóm 6" Then
                gro6 = False
            ElseIf listRight.Items.Item(2).Text = "Nhóm 7" Then
                gro7 = False
            ElseIf listRight.Items.Item(2).Text = "Nhóm 8" Then
                gro8 = False
            End If
        End If
        If listRight.Items.Item(3).Checked = True Then
            If listRight.Items.Item(3).Text = "Nhóm 5" Then
                gro5 = True
            ElseIf listRight.Items.Item(3).Text = "Nhóm 6" Then
                gro6 = True
            ElseIf listRight.Items.Item(3).Text = "Nhóm 7" Then
                gro7 = True
            ElseIf listRight.Items.Item(3).Text = "Nhóm 8" Then
                gro8 = True
            End If
        Else
            If listRight.Items.Item(3).Text = "Nhóm 5" Then
                gro5 = False
            ElseIf listRight.Items.Item(3).Text = "Nhóm 6" Then
                gro6 = False
            ElseIf listRight.Items.Item(3).Text = "Nhóm 7" Then
                gro7 = False
            ElseIf listRight.Items.Item(3).Text = "Nhóm 8" Then
                gro8 = False
            End If
        End If
        ' Reports all eight flags to the opener in one call. Nothing here closes the form, so it
        ' stays open afterwards.
        hides(gro1, gro2, gro3, gro4, gro5, gro6, gro7, gro8)
    End Sub

    ''' <summary>
    ''' Re-evaluates both lists' Up/Down buttons after a click, so they match the row now selected.
    ''' </summary>
    Private Sub listLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listLeft.Click
        IsCheckPositionItem()
    End Sub

    Private Sub listRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listRight.Click
        IsCheckPositionItem()
    End Sub

    ''' <summary>
    ''' Each Up/Down button forwards to the move routine for its own list. The left and right
    ''' routines differ only in which button pair they enable or disable.
    ''' </summary>
    Private Sub btnMoveUpLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUpLeft.Click
        MoveListLeftItem(Me.listLeft, True)
    End Sub

    Private Sub btnMoveDownLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDownLeft.Click
        MoveListLeftItem(Me.listLeft, False)
    End Sub

    Private Sub btnMoveUpRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUpRight.Click
        MoveListRightItem(Me.listRight, True)
    End Sub

    Private Sub btnMoveDownRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDownRight.Click
        MoveListRightItem(Me.listRight, False)
    End Sub

    ''' <summary>
    ''' Moves the selected row one step by exchanging each column's text with the neighbour above or
    ''' below. The ListViewItem objects stay where they are, so the selection has to be moved by
    ''' hand afterwards. Only the first selected row moves, and the call returns at once when
    ''' nothing is selected or the row is already at the edge.
    ''' </summary>
    Private Sub MoveListLeftItem(ByVal lv As ListView, ByVal moveUp As Boolean)
        With lv
            If .SelectedItems.Count = 0 Then Exit Sub
            Dim i As Integer = .SelectedItems.Item(0).Index
            Dim max As Integer
            If moveUp Then
                ' The top row cannot go higher; the buttons are left as they are.
                If i = 0 Then Exit Sub
                Dim j As Integer
                ' The loop runs once per subitem of the selected row, including subitem 0, which
                ' holds the row's own label.
                max = .Items(i).SubItems.Count - 1
                For j = 0 To max
                    Dim text As String = .Items(i - 1).SubItems(j).Text
                    .Items(i - 1).SubItems(j).Text = .Items(i).SubItems(j).Text
                    .Items(i).SubItems(j).Text = text
                    Dim bln As Boolean = .Items(i - 1).Checked
                    .Items(i - 1).Checked = .Items(i).Checked
                    .Items(i).Checked = bln
                Next
                ' Selection follows the moved content, so repeated clicks keep moving the same
                ' group.
                .Items(i).Selected = False
                .Items(i - 1).Selected = True
                .Refresh()
                ' Focus goes back to the list from the clicked button.
                .Focus()
                ' After moving up, the new index is i - 1, which can be 0 but is never the last
                ' row. Example with four rows: moving from 1 to 0 disables Up, while moving from 3
                ' to 2 enables both buttons.
                If .Items(i - 1).Index = 0 Then
                    Me.btnMoveDownLeft.Enabled = True
                    Me.btnMoveUpLeft.Enabled = False
                Else
                    If .Items(i - 1).Index > 0 AndAlso .Items(i - 1).Index < .Items.Count - 1 Then
                        Me.btnMoveDownLeft.Enabled = True
                        Me.btnMoveUpLeft.Enabled = True
                    End If
                End If
            Else
                ' The bottom row cannot go lower; the buttons are left as they are.
                If i = .Items.Count - 1 Then Exit Sub
                Dim j As Integer
                max = .Items(i).SubItems.Count - 1
                For j = 0 To max
                    Dim text As String = .Items(i + 1).SubItems(j).Text
                    .Items(i + 1).SubItems(j).Text = .Items(i).SubItems(j).Text
                    .Items(i).SubItems(j).Text = text
                    Dim bln As Boolean = .Items(i + 1).Checked
                    .Items(i + 1).Checked = .Items(i).Checked
                    .Items(i).Checked = bln
                Next
                .Items(i).Selected = False
                .Items(i + 1).Selected = True
                .Refresh()
                .Focus()
                ' Mirror of the Up case: reaching index Count - 1 disables Down. With four rows,
                ' moving from 2 to 3 disables Down, and moving from 0 to 1 enables both buttons.
                If .Items(i + 1).Index = .Items.Count - 1 Then
                    Me.btnMoveDownLeft.Enabled = False
                    Me.btnMoveUpLeft.Enabled = True
                Else
                    If .Items(i + 1).Index > 0 AndAlso .Items(i + 1).Index < .Items.Count - 1 Then
                        Me.btnMoveDownLeft.Enabled = True
                        Me.btnMoveUpLeft.Enabled = True
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same steps and edge cases as MoveListLeftItem, but it enables and disables the right list's
    ''' buttons instead.
    ''' </summary>
    Private Sub MoveListRightItem(ByVal lv As ListView, ByVal moveUp As Boolean)
        With lv
            If .SelectedItems.Count = 0 Then Exit Sub
            Dim i As Integer = .SelectedItems.Item(0).Index
            Dim max As Integer
            If moveUp Then
                If i = 0 Then Exit Sub
                Dim j As Integer
                max = .Items(i).SubItems.Count - 1
                For j = 0 To max
                    Dim text As String = .Items(i - 1).SubItems(j).Text
                    .Items(i - 1).SubItems(j).Text = .Items(i).SubItems(j).Text
                    .Items(i).SubItems(j).Text = text
                    Dim bln As Boolean = .Items(i - 1).Checked
                    .Items(i - 1).Checked = .Items(i).Checked
                    .Items(i).Checked = bln
                Next
                .Items(i).Selected = False
                .Items(i - 1).Selected = True
                .Refresh()
                .Focus()
                ' Same edge test as the left list, applied to btnMoveUpRight and btnMoveDownRight.
                ' Example: with four rows, moving from 1 to 0 disables Up.
                If .Items(i - 1).Index = 0 Then
                    Me.btnMoveDownRight.Enabled = True
                    Me.btnMoveUpRight.Enabled = False
                Else
                    If .Items(i - 1).Index > 0 AndAlso .Items(i - 1).Index < .Items.Count - 1 Then
                        Me.btnMoveDownRight.Enabled = True
                        Me.btnMoveUpRight.Enabled = True
                    End If
                End If
            Else
                If i = .Items.Count - 1 Then Exit Sub
                Dim j As Integer
                max = .Items(i).SubItems.Count - 1
                For j = 0 To max
                    Dim text As String = .Items(i + 1).SubItems(j).Text
                    .Items(i + 1).SubItems(j).Text = .Items(i).SubItems(j).Text
                    .Items(i).SubItems(j).Text = text
                    Dim bln As Boolean = .Items(i + 1).Checked
                    .Items(i + 1).Checked = .Items(i).Checked
                    .Items(i).Checked = bln
                Next
                .Items(i).Selected = False
                .Items(i + 1).Selected = True
                .Refresh()
                .Focus()
                ' Reaching the last row disables Down; any middle row enables both right-hand
                ' buttons.
                If .Items(i + 1).Index = .Items.Count - 1 Then
                    Me.btnMoveDownRight.Enabled = False
                    Me.btnMoveUpRight.Enabled = True
                Else
                    If .Items(i + 1).Index > 0 AndAlso .Items(i + 1).Index < .Items.Count - 1 Then
                        Me.btnMoveDownRight.Enabled = True
                        Me.btnMoveUpRight.Enabled = True
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets the Up and Down buttons from the selected row: the first row disables Up and the last
    ''' disables Down. Each list is tested on its own and sets only its own buttons. If nothing is
    ''' selected in a list, its buttons do not change.
    ''' </summary>
    Private Sub IsCheckPositionItem()
        ' Only the first four rows are tested. If a row past index 3 is selected, the buttons keep
        ' their previous state, and a list with fewer than four rows fails here.
        If listLeft.Items.Item(0).Selected = True Then
            Me.btnMoveUpLeft.Enabled = False
            Me.btnMoveDownLeft.Enabled = True
        ElseIf listLeft.Items.Item(1).Selected = True Then
            Me.btnMoveUpLeft.Enabled = True
            Me.btnMoveDownLeft.Enabled = True
        ElseIf listLeft.Items.Item(2).Selected = True Then
            Me.btnMoveUpLeft.Enabled = True
            Me.btnMoveDownLeft.Enabled = True
        ElseIf listLeft.Items.Item(3).Selected = True Then
            Me.btnMoveUpLeft.Enabled = True
            Me.btnMoveDownLeft.Enabled = False
        End If
        If listRight.Items.Item(0).Selected = True Then
            Me.btnMoveUpRight.Enabled = False
            Me.btnMoveDownRight.Enabled = True
        ElseIf listRight.Items.Item(1).Selected = True Then
            Me.btnMoveUpRight.Enabled = True
            Me.btnMoveDownRight.Enabled = True
        ElseIf listRight.Items.Item(2).Selected = True Then
            Me.btnMoveUpRight.Enabled = True
            Me.btnMoveDownRight.Enabled = True
        ElseIf listRight.Items.Item(3).Selected = True Then
            Me.btnMoveUpRight.Enabled = True
            Me.btnMoveDownRight.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads eight flags by row position: h1 to h4 tick left rows 0 to 3, and h5 to h8 tick right
    ''' rows 0 to 3. Unlike btnOk_Click, which matches by label, this ignores row text, so the two
    ''' agree only while each list is still in group order.
    ''' </summary>
    Private Sub GetValues(ByVal h1 As Boolean, ByVal h2 As Boolean, ByVal h3 As Boolean, ByVal h4 As Boolean, ByVal h5 As Boolean, ByVal h6 As Boolean, ByVal h7 As Boolean, ByVal h8 As Boolean)
        listLeft.Items.Item(0).Checked = h1
        listLeft.Items.Item(1).Checked = h2
        listLeft.Items.Item(2).Checked = h3
        listLeft.Items.Item(3).Checked = h4
        listRight.Items.Item(0).Checked = h5
        listRight.Items.Item(1).Checked = h6
        listRight.Items.Item(2).Checked = h7
        listRight.Items.Item(3).Checked = h8
    End Sub

    ''' <summary>
    ''' Takes the form's background from m_sysColor, which is not declared in this class and is
    ''' reached through the imports.
    ''' </summary>
    Private Sub frmAddRemoveContent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
    End Sub
End Class
