Imports TorbeVia.BLL
''' <summary>
''' The list of repair services (Ls_DVSC: ID, Name, Price, ChiphiNV) that the repair receipts pick
''' from (frmSeachDVSC): add, edit and delete through BProduct's DanhmucDVSC2, UpdateDanhmucDVSC and
''' DelDanhmucDVSC.
''' </summary>
Public Class frmListDVSC
    Inherits FrmListBase
    ''' <summary>
    ''' Every list read and delete goes through this BProduct; its _errorRaise messages are shown in
    ''' a box by b__errorRaise.
    ''' </summary>
    Private WithEvents b As New BProduct

    Public Sub New()
        MyBase.New()
        Me.Name = "frmListDVSC"
        Me.Text = "DỊCH VỤ SỬA CHỮA"
        ' FuncID matches the one FrmNewDVSC sets, so the list and its edit dialog share one
        ' function number.
        FuncID = 165
        KeyColumn = "ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.DanhmucDVSC2()
    End Function
    Protected Overrides Function AddItem() As String
        Return New FrmNewDVSC().ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewDVSC
        ' LoadInfo runs before ShowDialog(True), so the fields already hold the stored row when
        ' the dialog appears.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        ' The key arrives as text and CInt converts it, so a non-numeric key throws here instead
        ' of reaching DelDanhmucDVSC.
        Return b.DelDanhmucDVSC(CInt(ID))
    End Function

    ''' <summary>Adds or edits a repair service: name, price and the staff cost.</summary>
    Private Class FrmNewDVSC
        Inherits FrmNewItemBase
        Private WithEvents b As New BProduct

        Public Sub New()
            MyBase.New()
            Me.Name = "FrmNewDVSC"
            Me.Text = "DỊCH VỤ SỬA CHỮA"
            FuncID = 165
            AddField("Tên dịch vụ", "Name")
            AddField("Giá", "Price")
            AddField("Chi phí nhân viên", "ChiphiNV")
        End Sub
        Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
            ShowMsg(messege, m_MsgCaption)
        End Sub

        Protected Overrides Sub LoadItem(ByVal ID As String)
            Dim tb As DataTable = b.DanhmucDVSC2()
            If tb Is Nothing Then Exit Sub
            ' The whole list is reloaded and filtered by ID; CInt keeps the filter numeric, and an
            ' ID with no match leaves the fields untouched.
            For Each r As DataRow In tb.Select("ID=" & CInt(ID))
                Fld("Name") = IsNull(r("Name"), "").ToString
                ' A null price or staff cost shows as 0, and a null name as empty text.
                Fld("Price") = IsNull(r("Price"), 0).ToString
                Fld("ChiphiNV") = IsNull(r("ChiphiNV"), 0).ToString
            Next
        End Sub

        Protected Overrides Function SaveItem() As String
            If Not Required("Name", "tên dịch vụ") Then Return ""
            ' An empty sID marks a new service, which is sent as ID 0 to the same
            ' UpdateDanhmucDVSC call that saves edits.
            Dim ID As Integer = If(sID = "", 0, CInt(sID))
            ' Price goes through Val then CInt, so "1500.6" saves as 1501 and "abc" as 0; the
            ' staff cost keeps Val's fraction.
            If Not b.UpdateDanhmucDVSC(ID, CInt(Val(Fld("Price"))), Fld("Name"), Val(Fld("ChiphiNV"))) Then Return ""
            Return Fld("Name")
        End Function
    End Class
End Class
