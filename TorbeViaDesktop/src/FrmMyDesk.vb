''' <summary>
''' Displays a background image supplied as bytes in im_Back inside a picture box, and lets two
''' toolbar buttons switch between unscaled and stretched display. Each activation drops the
''' previous image and its stream, then decodes im_Back again, so im_Back must be set before the
''' form activates.
''' </summary>
Public Class frmMyDesk
    Private WithEvents b As New BLL.BPublic
    Public im_Back As Byte() = Nothing
    Private ms_Back As System.IO.MemoryStream = Nothing

    Private Sub frmMyDesk_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim oldImage As Image = TryCast(pic.Image, Image)
        ' The picture box is emptied before the old image is disposed, so it never holds a
        ' disposed image.
        If pic.Image IsNot Nothing Then pic.Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
        ' The decoded image reads from this stream, so the stream stays open until the next
        ' activation releases it here.
        If ms_Back IsNot Nothing Then ms_Back.Dispose() : ms_Back = Nothing
        If im_Back IsNot Nothing Then
            pic.Image = toImage(im_Back)
        Else
            pic.Image = Nothing
        End If
    End Sub

    Private Function toImage(ByVal ArrByte As Byte()) As Image
        If ArrByte Is Nothing Then Return Nothing
        Dim s As New System.IO.MemoryStream(ArrByte)
        ' The stream is kept in a field rather than closed here, so that activation can dispose it
        ' later.
        ms_Back = s
        Return System.Drawing.Image.FromStream(s)
    End Function

    Private Sub T_Center_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Center.Click
        pic.ScaleImage = Infragistics.Win.ScaleImage.Never
    End Sub

    Private Sub T_Fullscreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Fullscreen.Click
        pic.ScaleImage = Infragistics.Win.ScaleImage.Always
    End Sub

    Private Sub frmMyDesk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetInfoTitle(Me, "VsBMS")
    End Sub
End Class
