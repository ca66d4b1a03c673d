Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>Adds or edits a currency (LS_Currency): code, name, rate to the system currency.</summary>
Public Class FrmNewCurrency
    Inherits FrmNewItemBase
    Private WithEvents b As New BCurrency
    ''' <summary>
    ''' Kept from LoadItem to SaveItem, so properties the form does not show, such as OrderNo_i of
    ''' an edited currency, keep their loaded values through the save.
    ''' </summary>
    Private m As New MOtherItem

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmNewCurrency"
        Me.Text = "ĐƠN VỊ TIỀN TỆ"
        FuncID = 25
        AddField("Mã", "s_IDKH")
        AddField("Tên", "s_Name")
        AddField("Tỷ giá", "m_Exchange")
        AddField("Ghi chú", "s_Note")
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Sub LoadItem(ByVal ID As String)
        m = b.getInfo(ID)
        ' A missing record leaves a fresh object here, so a later save never writes onto Nothing.
        If m Is Nothing Then m = New MOtherItem : Exit Sub
        Fld("s_IDKH") = m.s_IDKH
        Fld("s_Name") = m.s_Name
        Fld("m_Exchange") = m.m_Exchange.ToString
        Fld("s_Note") = m.s_Note
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("s_IDKH", "mã") OrElse Not Required("s_Name", "tên") Then Return ""
        ' Checked here so the CDbl further down cannot throw; text such as "abc" stops the save.
        If Not IsNumeric(Fld("m_Exchange")) Then
            ShowMsg("Tỷ giá không hợp lệ!", m_MsgCaption)
            Return ""
        End If
        ' Either a code match or a name match stops the save, with one shared message.
        If b.CheckDulicate_2(Fld("s_IDKH"), sID) OrElse b.CheckDulicate(Fld("s_Name"), sID) Then
            ShowMsg("Mã hoặc tên đã tồn tại!", m_MsgCaption)
            Return ""
        End If
        m.s_ID = sID
        m.i_ID = sID
        m.s_IDKH = Fld("s_IDKH")
        m.s_Name = Fld("s_Name")
        m.m_Exchange = CDbl(Fld("m_Exchange"))
        m.s_Note = Fld("s_Note")
        ' Only a new currency takes its order number from GetMaxOrderNo; an edited one keeps the
        ' loaded value.
        If sID = "" Then m.OrderNo_i = b.GetMaxOrderNo()
        ' A failed update shows no message from this method.
        If Not b.UPDATEDB(m) Then Return ""
        Return m.s_ID
    End Function
End Class
