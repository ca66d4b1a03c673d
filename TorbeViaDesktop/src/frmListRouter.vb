''' <summary>
''' The list of delivery routes (Ls_Router: ID numbered from 1, Name): add, edit and delete. The table has no
''' BLL class, so the form reads and writes it through the DAL.
''' </summary>
Public Class frmListRouter
    Inherits FrmListBase
    ''' <summary>
    ''' Its _error messages are shown by cls__error; every query below passes its values as
    ''' parameters.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.DAL.DALSQL

    Public Sub New()
        MyBase.New()
        Me.Name = "frmListRouter"
        Me.Text = "DANH SÁCH TUYẾN"
        KeyColumn = "ID"
    End Sub
    Private Sub cls__error(ByVal messege As String) Handles cls._error
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return cls.getTableSQL("Select ID,Name from Ls_Router Order by Name")
    End Function
    Protected Overrides Function AddItem() As String
        Return New FrmNewRouter().ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewRouter
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' Deletion is allowed only when the query succeeds and no Pr_Object_Router row points at
        ' the route; a failed query returns Nothing and so also blocks it.
        Dim tb As DataTable = cls.getTableSQL("Select TOP 1 RouterId from Pr_Object_Router where RouterId=@ID", New SqlClient.SqlParameter("@ID", ID))
        Return tb IsNot Nothing AndAlso tb.Rows.Count = 0
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        ' The key string is converted with CInt for the integer ID column.
        Return cls.execSQL("Delete from Ls_Router where ID=@ID", New SqlClient.SqlParameter("@ID", CInt(ID)))
    End Function

    ''' <summary>Adds or edits a route: its name.</summary>
    Private Class FrmNewRouter
        Inherits FrmNewItemBase
        Private WithEvents cls As New TorbeVia.DAL.DALSQL

        Public Sub New()
            MyBase.New()
            Me.Name = "FrmNewRouter"
            Me.Text = "TUYẾN"
            AddField("Tên tuyến", "Name")
        End Sub
        Private Sub cls__error(ByVal messege As String) Handles cls._error
            ShowMsg(messege, m_MsgCaption)
        End Sub

        Protected Overrides Sub LoadItem(ByVal ID As String)
            Dim tb As DataTable = cls.getTableSQL("Select Name from Ls_Router where ID=@ID", New SqlClient.SqlParameter("@ID", ID))
            ' When no row has the ID, the name field is left as it was.
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then Fld("Name") = IsNull(tb.Rows(0)("Name"), "")
        End Sub

        Protected Overrides Function SaveItem() As String
            If Not Required("Name", "tên tuyến") Then Return ""
            ' An empty sID means a new route: the statement switches to an insert and a fresh ID
            ' is computed; otherwise the existing row is updated.
            Dim ID As String = sID
            Dim sql As String = "Update Ls_Router set Name=@Name where ID=@ID"
            If ID = "" Then
                ' The new ID is the highest plus one, or 1 for an empty table: with IDs 1, 2 and 5
                ' it is 6, so gaps are never filled.
                Dim tb As DataTable = cls.getTableSQL("Select isnull(max(ID),0)+1 as N from Ls_Router")
                If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return ""
                ID = tb.Rows(0)("N").ToString
                sql = "Insert into Ls_Router(ID,Name) values(@ID,@Name)"
            End If
            ' One parameter pair serves both the insert and the update text; a failed statement
            ' makes SaveItem return "".
            If Not cls.execSQL(sql, New SqlClient.SqlParameter("@ID", CInt(ID)), New SqlClient.SqlParameter("@Name", Fld("Name"))) Then Return ""
            ' Returns the route's ID, which for a new route is the generated one.
            Return ID
        End Function
    End Class
End Class
