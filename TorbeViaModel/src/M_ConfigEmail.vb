' Holds mail account settings as public fields, not properties; strings start empty.
Imports System

Public Class M_ConfigEmail
    Public UID As String = ""
    Public mailtype As Integer = 0
    Public Email As String = ""
    Public Pwd As String = ""
    Public smtp As String = ""
End Class
