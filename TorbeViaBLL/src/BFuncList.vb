Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.Model

''' <summary>
''' The program's functions (Ls_Fun: i_ID, s_Name, s_Note, i_UpLevel the parent, b_Valid shown),
''' which rights and help notes refer to. The *Help members keep the help tree of functions.
''' </summary>
Public Class BFuncList
    Private WithEvents cls As New DALSQL
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>The function with this ID; ID 0 when there is none.</summary>
    Public Function getInfo(ByVal ID As Integer) As MFuncList
        Dim m As New MFuncList
        Dim dt As DataTable = cls.getTableSQL("Select * from Ls_Fun where i_ID=@ID", New SqlParameter("@ID", ID))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return m
        Dim r As DataRow = dt.Rows(0)
        m.ID = CInt(r("i_ID"))
        m.Name = cls.IsNull(r("s_Name"), "")
        m.Note = cls.IsNull(r("s_Note"), "")
        m.Uplevel = cls.IsNull(r("i_UpLevel"), 0)
        m.valid = cls.IsNull(r("b_Valid"), False)
        Return m
    End Function

    Public Function getInfoHelp(ByVal ID As Integer) As MFuncList
        Return getInfo(ID)
    End Function

    ''' <summary>Level 1: the top functions (no parent); any other level: their children.</summary>
    Public Function getListHelp(ByVal iLevel As Integer) As DataTable
        Dim sql As String = "Select i_ID,s_Name from Ls_Fun where isnull(i_UpLevel,0)=0 Order by i_ID"
        If iLevel <> 1 Then sql = "Select i_ID,s_Name from Ls_Fun where i_UpLevel in (Select i_ID from Ls_Fun where isnull(i_UpLevel,0)=0) Order by i_ID"
        Return cls.getTableSQL(sql)
    End Function

    Public ReadOnly Property getNextID() As Integer
        Get
            Dim dt As DataTable = cls.getTableSQL("Select isnull(max(i_ID),0)+1 as N from Ls_Fun")
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return 1
            Return CInt(dt.Rows(0)("N"))
        End Get
    End Property

    Public ReadOnly Property getNextIDHelp() As Integer
        Get
            Return getNextID
        End Get
    End Property

    ''' <summary>True when a function with this ID exists.</summary>
    Public Function CheckDulHelp(ByVal ID As Double) As Boolean
        Dim dt As DataTable = cls.getTableSQL("Select i_ID from Ls_Fun where i_ID=@ID", New SqlParameter("@ID", ID))
        Return dt IsNot Nothing AndAlso dt.Rows.Count > 0
    End Function

    ''' <summary>isUpdate changes the function with obj.ID, else adds it.</summary>
    Public Function UPDATEDBHelp(ByVal obj As MFuncList, ByVal isUpdate As Boolean) As Boolean
        Dim sql As String = "Insert into Ls_Fun(i_ID,s_Name,s_Note,i_UpLevel,b_Valid) values(@ID,@Name,@Note,@UpLevel,@Valid)"
        If isUpdate Then sql = "Update Ls_Fun set s_Name=@Name,s_Note=@Note,i_UpLevel=@UpLevel,b_Valid=@Valid where i_ID=@ID"
        Return cls.execSQL(sql, New SqlParameter("@ID", obj.ID), New SqlParameter("@Name", obj.Name), New SqlParameter("@Note", obj.Note),
                           New SqlParameter("@UpLevel", obj.Uplevel), New SqlParameter("@Valid", obj.valid))
    End Function

    Public Function DELETEDBHelp(ByVal ID As Double) As Boolean
        Return cls.execSQL("Delete from Ls_Fun where i_ID=@ID", New SqlParameter("@ID", ID))
    End Function
End Class
