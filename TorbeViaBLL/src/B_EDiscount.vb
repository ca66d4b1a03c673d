' Every member forwards to a single DAL_EDiscount instance created with this object, and DAL
' errors are re-raised as _errorRaise. The members fall into four groups: discount group lists
' (Ls_), group detail rows (Pr_ detail), EDiscount entries, and per-employee queries filtered by
' employee, cycle and group. Check methods are separate from the saves and deletes they relate to.
' Callers therefore have to run each check themselves before the matching save or delete.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class B_EDiscount
    Private WithEvents cls As New DAL_EDiscount
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function CheckGroup() As String
        Return cls.CheckGroup()
    End Function

    Public Function Check_Dis() As String
        Return cls.Check_Dis()
    End Function

    ''' <summary>
    ''' The public name getListGroup maps to the DAL's getListGroupPro, not to a DAL method with the
    ''' same name.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Return cls.getListGroupPro()
    End Function

    Public Function getListGroupDis() As DataTable
        Return cls.getListGroupDis()
    End Function

    Public Function getListGroupDis_Detail(ByVal s_DisGroupID As String) As DataTable
        Return cls.getListGroupDis_Detail(s_DisGroupID)
    End Function

    Public Function getListEDiscount() As DataTable
        Return cls.getListEDiscount()
    End Function

    Public Function CheckDuplicate_DiscountGroup(ByVal i_DisGroupID As Integer) As Boolean
        Return cls.CheckDuplicate_DiscountGroup(i_DisGroupID)
    End Function

    Public Function SaveDiscountGroup(ByVal m As MLS_EDiscountGroup) As Boolean
        Return cls.SaveDiscountGroup(m)
    End Function

    ''' <summary>
    ''' Del_Ls_DiscountGroup does not call this check, so deleting without calling it first skips
    ''' whatever the check tests.
    ''' </summary>
    Public Function CheckDel_Ls_DiscountGroup(ByVal s_ID As String) As Boolean
        Return cls.CheckDel_Ls_DiscountGroup(s_ID)
    End Function

    Public Function Del_Ls_DiscountGroup(ByVal s_ID As String) As Boolean
        Return cls.Del_Ls_DiscountGroup(s_ID)
    End Function

    Public Function Save_Pr_DisGroupDetail(ByVal m As MPR_EDiscountGroup_Detail) As Boolean
        Return cls.Save_Pr_DisGroupDetail(m)
    End Function

    Public Function Del_Pr_DiscountGroup_Detail(ByVal s_ID As String) As Boolean
        Return cls.Del_Pr_DiscountGroup_Detail(s_ID)
    End Function

    Public Function SavePR_EDiscount(ByVal m As MPR_EDiscount) As Boolean
        Return cls.SavePR_EDiscount(m)
    End Function
    Public Function Del_Pr_EDiscount(ByVal s_ID As String) As Boolean
        Return cls.Del_Pr_EDiscount(s_ID)
    End Function

    ''' <summary>
    ''' The four arguments are passed on in order. getList below takes only the first three, with no
    ''' sID_Edit.
    ''' </summary>
    Public Function getValMax(ByVal s_EmpID As String, ByVal i_CycleID As Integer, ByVal s_DisGroupID As String, ByVal sID_Edit As String) As Double
        Return cls.getValMax(s_EmpID, i_CycleID, s_DisGroupID, sID_Edit)
    End Function

    Public Function getList(ByVal s_EmpID As String, ByVal i_CycleID As Integer, ByVal s_DisGroupID As String) As DataTable
        Return cls.getList(s_EmpID, i_CycleID, s_DisGroupID)
    End Function

    Public Function getListDiscGroupEmp(ByVal empID As String) As DataTable
        Return cls.getListDiscGroupEmp(empID)
    End Function
    ''' <summary>
    ''' Both group IDs are strings here, while CheckDuplicate_DiscountGroup takes an Integer ID.
    ''' </summary>
    Public Function checkDuplicateGroup(ByVal oldGroupID As String, ByVal newGroupID As String) As Boolean
        Return cls.checkDuplicateGroup(oldGroupID, newGroupID)
    End Function
End Class
