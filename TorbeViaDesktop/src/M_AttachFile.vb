' Bundles a full path, a file name and a Label; the strings start empty and the Label starts as
' Nothing.
Option Explicit On
Option Strict On

Public Class M_AttachFile

    Public FullPath As String = ""
    Public FileName As String = ""
    Public lb As Label
End Class
