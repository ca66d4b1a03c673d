Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>The list of stores (Ls_Stores): add, edit and delete through its entry form.</summary>
Public Class FrmStore
    Inherits FrmListBase
    ''' <summary>
    ''' b serves every data call of the list. Its error event is shown through ShowMsg.
    ''' </summary>
    Private WithEvents b As New BLs_Store

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmStore"
        Me.Text = "DANH SÁCH KHO HÀNG"
        ' The list and its entry form both use function number 12.
        FuncID = 12
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>
    ''' Each override hands one list action to the store business object or to the entry form. Add
    ''' opens the form empty, and Edit loads the ID first.
    ''' </summary>
    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Return New FrmNewStore().ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewStore
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    ''' <summary>
    ''' The answer of b.checkDelete is inverted before it is returned.
    ''' </summary>
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        Return Not b.checkDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function

    ''' <summary>Adds or edits a store: code, name, address, phone, note.</summary>
    Private Class FrmNewStore
        Inherits FrmNewItemBase
        ''' <summary>
        ''' m is the store being edited. LoadItem replaces it, and SaveItem fills and writes the
        ''' same object.
        ''' </summary>
        Private WithEvents b As New BLs_Store
        Private m As New MLS_Stores

        Public Sub New()
            MyBase.New()
            Me.Name = "FrmNewStore"
            Me.Text = "KHO HÀNG"
            FuncID = 12
            ' Each AddField pairs a caption with a column key, and Fld reads and writes the field
            ' by that key.
            AddField("Mã kho", "s_Store_ID")
            AddField("Tên", "s_Name")
            AddField("Địa chỉ", "s_Address")
            AddField("Điện thoại", "s_Phone")
            AddField("Ghi chú", "s_Note")
        End Sub
        Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
            ShowMsg(messege, m_MsgCaption)
        End Sub

        Protected Overrides Sub LoadItem(ByVal ID As String)
            m = b.getInfo(ID)
            ' An ID that is not found leaves a fresh empty model and the fields untouched.
            If m Is Nothing Then m = New MLS_Stores : Exit Sub
            Fld("s_Store_ID") = m.s_Store_ID
            Fld("s_Name") = m.s_Name
            Fld("s_Address") = m.s_Address
            Fld("s_Phone") = m.s_Phone
            Fld("s_Note") = m.s_Note
        End Sub

        Protected Overrides Function SaveItem() As String
            ' Code and name are required. The duplicate check passes the current sID with the
            ' code. An empty return means nothing was saved; otherwise the saved s_ID is returned.
            If Not Required("s_Store_ID", "mã kho") OrElse Not Required("s_Name", "tên") Then Return ""
            If b.CheckDulicate(Fld("s_Store_ID"), sID) Then
                ShowMsg("Mã kho đã tồn tại!", m_MsgCaption)
                Return ""
            End If
            m.s_ID = sID
            m.s_Store_ID = Fld("s_Store_ID")
            m.s_Name = Fld("s_Name")
            m.s_Address = Fld("s_Address")
            m.s_Phone = Fld("s_Phone")
            m.s_Note = Fld("s_Note")
            If Not b.UPDATEDB(m) Then Return ""
            Return m.s_ID
        End Function
    End Class
End Class
