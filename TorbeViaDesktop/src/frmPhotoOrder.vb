' Displays images in a modal dialog: either one photo loaded for an order id, or one photo at a
' time from a product-photo list with next/previous paging. Both entry points fill the picture box
' before ShowDialog blocks. The list and the current position live in _arr and IDSort, which
' LoadIMG updates, and the rotate buttons turn whatever bitmap is displayed.
Imports TorbeVia.BLL
Imports TorbeVia.Model


Public Class frmPhotoOrder
    Private WithEvents b As New BPurchaseOrder
    Private _id As String = ""
    Private _arr As List(Of MPR_PhotoProducts) = Nothing
    ''' <summary>
    ''' Index into _arr of the photo shown; it stays -1 until ShowPhotoProduct sets it.
    ''' </summary>
    Private IDSort As Integer = -1

    Public Sub ShowPhotoOrder(ByVal orderId As String)
        _id = orderId
        Dim arr As Byte() = b.getPhotoOrderByOrderId(_id)
        ' A missing or empty result leaves the picture box as it is and still opens the dialog.
        If Not (arr Is Nothing OrElse arr.Length <= 0) Then
            pic1.Image = ArrByteToImage(arr)
        End If
        Me.ShowDialog()
    End Sub
    Public Sub ShowPhotoProduct(ByVal arr As List(Of MPR_PhotoProducts), ByVal Ind As Integer)
        _arr = arr
        IDSort = Ind
        ' Next and Prev stay hidden for a single photo; with two or more, LoadIMG decides which
        ' one is enabled. Ind is not range-checked here, so a bad index surfaces as a message from
        ' LoadIMG's handler.
        If Not (arr Is Nothing OrElse arr.Count <= 0) Then
            LoadIMG(IDSort)
            If arr.Count > 1 Then
                bntNext.Visible = True
                bntPrev.Visible = True
            End If
        End If
        Me.ShowDialog()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frmPhotoOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")

    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
#Region "Function"
    ''' <summary>
    ''' Rotates the displayed bitmap object itself, then clears and reassigns Image so the picture
    ''' box shows the change.
    ''' </summary>
    Private Sub Rotate(ByVal isRight As Boolean)
        If Not pic1.Image Is Nothing Then
            Dim bm As Bitmap = CType(pic1.Image, Bitmap)
            If isRight Then
                bm.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Else
                bm.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End If
            pic1.Image = Nothing
            pic1.Image = bm
        End If

    End Sub
    Private Sub btnRotateRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotateRight.Click
        Rotate(True)
    End Sub

    Private Sub btnRotateLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotateLeft.Click
        Rotate(False)
    End Sub

    Private Sub bntNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNext.Click
        LoadIMG(IDSort + 1)
    End Sub

    Private Sub bntPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrev.Click
        LoadIMG(IDSort - 1)
    End Sub
    Private Sub LoadIMG(ByVal i As Integer)
        Try
            If _arr Is Nothing Then Exit Sub
            ' IDSort changes only after this load succeeds, so a failed index keeps the previous
            ' position.
            pic1.Image = ArrByteToImage(_arr(i).im_Photo)
            IDSort = i
            If _arr.Count > 1 Then
                ' With three photos, index 2 disables Next, index 0 disables Prev and index 1
                ' enables both, so paging never steps past either end.
                If IDSort = _arr.Count - 1 Then
                    bntNext.Enabled = False
                    bntPrev.Enabled = True
                ElseIf IDSort = 0 Then
                    bntNext.Enabled = True
                    bntPrev.Enabled = False
                Else
                    bntNext.Enabled = True
                    bntPrev.Enabled = True
                End If
            Else
                bntNext.Enabled = False
                bntPrev.Enabled = False
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
#End Region
End Class
