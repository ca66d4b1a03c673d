' A modal picker that loads the address rows for an object ID into a grid and returns one chosen
' address as multi-line text. ShowForm sets the ID, binds the grid and blocks on ShowDialog. A
' double-click on a row composes the text into st and closes the form. The add button reloads the
' grid for the same ID, and errors raised by the business object appear as message boxes.
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid

Public Class frmSelectAddress
#Region "property"
    ''' <summary>
    ''' Holds the composed text that ShowForm returns; it is only set by a row double-click.
    ''' </summary>
    Private st As String = ""
    Private WithEvents b As New TorbeVia.BLL.BObject
    Private _ObjID As String = ""

#End Region

#Region "function"
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    Public Function ShowForm(ByVal ObjID As String) As String
        ' Nothing becomes an empty string, so the add handler's reload and the new-address form
        ' receive the same ID as the first load.
        If ObjID Is Nothing Then ObjID = ""
        _ObjID = ObjID
        Grid.DataSource = b.getFullAddress(_ObjID)
        ' Blocks until the form closes, so st is read only after any double-click has set it.
        Me.ShowDialog()
        Return st
    End Function

#End Region

#Region "event"
    Private Sub frmSelectAddress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        Dim row As UltraGridRow = Grid.ActiveRow
        If row IsNot Nothing AndAlso row.Index <> -1 Then
            Dim add As String = row.Cells("Address").Value.ToString
            Dim name As String = row.Cells("Name").Value.ToString
            Dim phone As String = row.Cells("Phone").Value.ToString
            Dim note As String = row.Cells("Note").Value.ToString

            ' Empty fields add no line, so address A, name N, no phone and note T give "A", "NLH:
            ' N" and "Ghi chú: T" on three CRLF-separated lines.
            st = add
            If name <> "" Then
                st += vbCrLf & "NLH: " & name
            End If
            If phone <> "" Then
                st += vbCrLf & "ĐT: " & phone
            End If
            If note <> "" Then
                st += vbCrLf & "Ghi chú: " & note
            End If

            Me.Close()
        End If
    End Sub
 

#End Region

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        e.Layout.Bands(0).Columns("Object_ID").Hidden = True
        e.Layout.Bands(0).Columns("STT").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, sender, 1)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid format editor for this form; Using disposes it after it closes.
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Using frm As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
                frm.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub bntAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntAdd.Click
        Dim frm As New frmNewAddress
        ' This local st shadows the field, so adding never changes what ShowForm returns; only a
        ' non-empty return reloads the grid.
        Dim st As String = frm.ShowForm(_ObjID)
        If st <> "" Then
            Grid.DataSource = b.getFullAddress(_ObjID)
        End If
    End Sub
End Class
