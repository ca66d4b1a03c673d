''' <summary>
''' The event log (PR_Events) of a period: who did what and when. Deleting marks the entries as
''' deleted (b_isDelete, dtDel, UDel); they are no longer listed.
''' </summary>
Public Class FrmEvent
    Inherits FrmListBase
    Private WithEvents cls As New TorbeVia.DAL.DALSQL

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmEvent"
        Me.Text = "NHẬT KÝ SỰ KIỆN"
        FuncID = 53
        btnAdd.Visible = False
        btnEdit.Visible = False
        T_Add.Visible = False
        T_Edit.Visible = False
        AddPeriod()
    End Sub
    Private Sub cls__error(ByVal messege As String) Handles cls._error
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return cls.getTableSQL("Select s_ID,dt_DayMonth,s_UID,s_Desc,s_Note,sTask,i_TypeID from PR_Events where isnull(b_isDelete,0)=0 AND dt_DayMonth>=@From AND dt_DayMonth<@To Order by dt_DayMonth desc", _
                               New SqlClient.SqlParameter("@From", dtFrom.Value.Date), New SqlClient.SqlParameter("@To", dtTo.Value.Date.AddDays(1)))
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return cls.execSQL("Update PR_Events set b_isDelete=1,dtDel=GETDATE(),UDel=@UID where s_ID=@ID", _
                           New SqlClient.SqlParameter("@UID", m_UIDLogin), New SqlClient.SqlParameter("@ID", ID))
    End Function
End Class
