''' <summary>
''' One row of the function (help) list: its ID, name, note, parent level and whether it is valid.
''' </summary>
Public Class MFuncList
    Public Property ID As Integer = 0
    Public Property Name As String = ""
    Public Property Note As String = ""
    Public Property Uplevel As Integer = 0
    Public Property valid As Boolean = False
End Class
