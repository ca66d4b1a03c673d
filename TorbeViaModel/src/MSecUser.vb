''' <summary>
''' A program user (LS_USER) with the name of the employee linked to it. OldID keeps the UID as
''' loaded, so a renamed user can still be found.
''' </summary>
Public Class MSecUser
    Public Property UID As String = ""
    Public Property OldID As String = ""
    Public Property PWD As String = ""
    Public Property isAdmin As Boolean = False
    Public Property Valid As Boolean = False
    Public Property CreateDate As Date = Now
    Public Property Note As String = ""
    Public Property IDSort As Double = 0
    Public Property GroupUser As String = ""
    Public Property Employees As String = ""
    Public Property EmpName As String = ""
End Class
