''' <summary>
''' Rights of one user on one function: A add, R read/use, U update, D delete. A new instance
''' grants nothing.
''' </summary>
Public Class MFuncRight
    Public Property A As Boolean = False
    Public Property R As Boolean = False
    Public Property U As Boolean = False
    Public Property D As Boolean = False
End Class
